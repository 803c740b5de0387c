using System;
using System.Configuration;

namespace Tetris.WebReference1.Example
{
    /// <summary>
    /// Example for the client library: stores the name and score given on the command line through
    /// the wsTetris score service that App.config names.
    /// </summary>
    class Program
    {
        static void Main(string[] args)
        {
            var service = new wsTetris { Url = ConfigurationManager.AppSettings["wsTetrisUrl"] };
            service.StoreScore(args[0], int.Parse(args[1]));
            Console.WriteLine("{0}: {1}", args[0], args[1]);
        }
    }
}
