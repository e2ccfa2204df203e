// Stand-in for the dvdid command-line tool: prints a disc's identifier, two 8-digit hex halves
// joined by "|", the first from the names and sizes of the VIDEO_TS files, the second from the
// bytes of VIDEO_TS.IFO.
using System;
using System.IO;
using System.Linq;
using System.Text;

static class Program
{
    static int Main(string[] args)
    {
        if (args.Length == 0)
        {
            Console.Error.WriteLine("usage: dvdid PATH");
            return 2;
        }
        string folder = Path.Combine(args[0], "VIDEO_TS");
        if (!Directory.Exists(folder))
            folder = args[0];
        string ifo = Path.Combine(folder, "VIDEO_TS.IFO");
        if (!File.Exists(ifo))
        {
            Console.Error.WriteLine("dvdid: no VIDEO_TS.IFO in " + args[0]);
            return 1;
        }
        uint files = Fnv(Encoding.UTF8.GetBytes(string.Concat(
            Directory.GetFiles(folder)
                .OrderBy(f => Path.GetFileName(f).ToUpperInvariant())
                .Select(f => Path.GetFileName(f).ToUpperInvariant() + ":" + new FileInfo(f).Length + ";"))));
        uint bytes = Fnv(File.ReadAllBytes(ifo));
        Console.WriteLine("{0:X8}|{1:X8}", files, bytes);
        return 0;
    }

    /// <summary>FNV-1a, 32 bits.</summary>
    static uint Fnv(byte[] data)
    {
        uint hash = 2166136261;
        foreach (byte b in data)
            hash = (hash ^ b) * 16777619;
        return hash;
    }
}
