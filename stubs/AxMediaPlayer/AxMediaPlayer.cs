// Stand-in for AxMediaPlayer.AxMediaPlayer, the wrapper of the Windows Media Player ActiveX
// control, which can't be had here (no COM, no Windows DLLs). It plays no sound or video: it keeps
// FileName, and Play shows the name of the file it plays.
using System.ComponentModel;
using System.Windows.Forms;

namespace AxMediaPlayer
{
    public class AxMediaPlayer : Label, ISupportInitialize
    {
        public AxHost.State OcxState { get; set; }

        public string FileName { get; set; }

        public void Play() => Text = FileName;

        public void BeginInit() { }

        public void EndInit() { }
    }
}
