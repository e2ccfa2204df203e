// Stand-in for the desktop shell that the program asks to open folders and web pages:
// it prints what it is asked to open.
using System;

static class Program
{
    static void Main(string[] args)
    {
        Console.WriteLine("explorer: open " + string.Join(" ", args));
    }
}
