/*
 * Console demo that subscribes a static handler to a button's custom Click event, then simulates a
 * click so the handler prints a message.
 */
using System;

namespace 예제_7_3
{
    class Button
    {
        public delegate void ClickEvent(object sender, EventArgs arg);    
        public event ClickEvent Click;
    
        public void  MouseClick()
        {
            EventArgs arg = new EventArgs();
            // Raises Click, calling each subscribed handler with this button as sender.
            Click(this, arg);
        }
    }

    class ButtonDemo
    {
        public static void Main()
        {
            Button btn = new Button();
            // Subscribe before MouseClick so the raised event has a handler to call.
            btn.Click += new Button.ClickEvent(button1_Click);
            btn.MouseClick();
        }
    
        static void button1_Click(object sender, EventArgs arg)
        {
            Console.WriteLine(" 버튼 클릭 !!! 이벤트 발생");
        }
    }
}
