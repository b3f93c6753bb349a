// A stand-in for the Xamarin.Forms platform (Android/iOS), which is not available here. It does the
// platform's part and no more: it runs the app and takes the user's commands from standard input,
// one a line, and prints the top page after each.
using System;

namespace FormsHost
{
    public static class Program
    {
        public static void Main()
        {
            var host = new Host();
            Console.Write(host.Start());
            string line;
            while ((line = Console.ReadLine()) != null && line != "quit")
            {
                Console.Write(host.Execute(line));
            }
        }
    }
}
