// Stands in for the PABCSystem runtime library that src/Matches calls (no registry serves it):
// only the members that the game uses, written from its calls.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace PABCSystem
{
    public static class PABCSystem
    {
        public static readonly Dictionary<string, object> __CONFIG__ = new Dictionary<string, object>();

        private static readonly Random random = new Random();

        public static void Write(params object[] args)
        {
            foreach (var arg in args)
                Console.Out.Write(arg);
        }

        public static void Writeln(params object[] args)
        {
            Write(args);
            Console.Out.WriteLine();
        }

        /// <summary>Reads the next integer, skipping white space and line ends before it; the line end after it stays for Readln.</summary>
        public static void Read(ref int value)
        {
            var input = Console.In;
            while (input.Peek() >= 0 && char.IsWhiteSpace((char)input.Peek()))
                input.Read();
            var text = new StringBuilder();
            while (input.Peek() >= 0 && !char.IsWhiteSpace((char)input.Peek()))
                text.Append((char)input.Read());
            if (text.Length == 0)
                throw new EndOfStreamException("No integer to read: the input has ended.");
            value = int.Parse(text.ToString());
        }

        public static void Readln()
        {
            Console.In.ReadLine();
        }

        /// <summary>A random integer from a to b, both included.</summary>
        public static int Random(int a, int b)
        {
            return random.Next(a, b + 1);
        }

        public static void __InitModule__()
        {
        }

        public static void __FinalizeModule__()
        {
            Console.Out.Flush();
        }
    }
}

namespace PABCExtensions
{
    public static class PABCExtensions
    {
        public static void __InitModule__()
        {
        }
    }
}

namespace __RedirectIOMode
{
    public static class __RedirectIOMode
    {
        public static void __InitModule__()
        {
        }
    }
}
