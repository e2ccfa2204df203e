// Stand-in for the web services the program calls (update check, movie data and cover images).
// A small HTTP server on 127.0.0.1, reached as the proxy named by http_proxy:
//   /API/query.php?video=ID   the record of ID from the movie-data file, as XML
//   /covers/ID.png            a blank cover image
//   /submit.php               OK
//   /API/update.php           current=VERSION, the version given at start
// Usage: webapi PORT VERSION [MOVIE-DATA-FILE]
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Web;
using System.Xml.Linq;

/// <summary>
/// Handles one connection at a time in an endless loop. It reads the request line and headers,
/// keeping the Host header so that a relative path can be made into a full address. The lowercased
/// path picks the reply, which is written with Connection: close before the client is disposed. A
/// request line with fewer than two parts gets no reply, and any exception while serving is printed
/// before the loop takes the next connection.
/// </summary>
static class Program
{
    static string version;
    static XDocument movies;

    static int Main(string[] args)
    {
        if (args.Length < 2)
        {
            Console.Error.WriteLine("usage: webapi PORT VERSION [MOVIE-DATA-FILE]");
            return 2;
        }
        version = args[1];
        string data = args.Length > 2 ? args[2] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "movies.xml");
        movies = XDocument.Load(data);
        TcpListener listener = new TcpListener(IPAddress.Loopback, int.Parse(args[0]));
        listener.Start();
        Console.WriteLine("webapi: listening on 127.0.0.1:{0}", args[0]);
        while (true)
        {
            using (TcpClient client = listener.AcceptTcpClient())
            {
                try
                {
                    Serve(client.GetStream());
                }
                catch (Exception ex)
                {
                    Console.Error.WriteLine("webapi: " + ex.Message);
                }
            }
        }
    }

    static void Serve(NetworkStream stream)
    {
        StreamReader reader = new StreamReader(stream, Encoding.ASCII);
        string[] request = (reader.ReadLine() ?? "").Split(' ');
        string host = "localhost";
        string line;
        while (!string.IsNullOrEmpty(line = reader.ReadLine()))
        {
            if (line.StartsWith("Host:", StringComparison.OrdinalIgnoreCase))
                host = line.Substring(5).Trim();
        }
        if (request.Length < 2)
            return;
        Uri uri = request[1].StartsWith("/") ? new Uri("http://" + host + request[1]) : new Uri(request[1]);
        Console.WriteLine("webapi: {0} {1}", request[0], uri);
        string path = uri.AbsolutePath.ToLowerInvariant();
        var query = HttpUtility.ParseQueryString(uri.Query);
        if (path.EndsWith("/api/query.php"))
            Reply(stream, 200, "text/xml", Encoding.UTF8.GetBytes(Query(uri, query["video"] ?? "")));
        else if (path.EndsWith("/api/update.php"))
            Reply(stream, 200, "text/plain", Encoding.ASCII.GetBytes("current=" + version));
        else if (path.EndsWith("/submit.php"))
            Reply(stream, 200, "text/plain", Encoding.ASCII.GetBytes("OK"));
        else if (path.StartsWith("/covers/"))
            Reply(stream, 200, "image/png", BlankImage());
        else
            Reply(stream, 404, "text/plain", Encoding.ASCII.GetBytes("not found"));
    }

    /// <summary>The record of a disc identifier; an unknown one gets an empty title.</summary>
    static string Query(Uri uri, string video)
    {
        XElement record = movies.Root.Elements("dvd").FirstOrDefault(d => ((string)d.Attribute("id") ?? "").Replace("|", "") == video);
        XElement dvd = new XElement("dvd", new XElement("title", record == null ? "" : (string)record.Element("title")));
        if (record != null)
        {
            dvd.Add(new XElement("dvdCover", "http://" + uri.Authority + "/covers/" + video + ".png"));
            foreach (string field in new[] { "year", "length", "rating", "genre", "studio", "cast", "plot" })
                dvd.Add(new XElement(field, (string)record.Element(field) ?? ""));
        }
        return new XDeclaration("1.0", "utf-8", null) + Environment.NewLine + new XElement("dvdXml", dvd);
    }

    static byte[] BlankImage()
    {
        using (Bitmap image = new Bitmap(120, 160))
        using (MemoryStream png = new MemoryStream())
        {
            image.Save(png, ImageFormat.Png);
            return png.ToArray();
        }
    }

    static void Reply(Stream stream, int status, string type, byte[] body)
    {
        string head = string.Format("HTTP/1.1 {0} {1}\r\nContent-Type: {2}\r\nContent-Length: {3}\r\nConnection: close\r\n\r\n",
            status, status == 200 ? "OK" : "Not Found", type, body.Length);
        byte[] bytes = Encoding.ASCII.GetBytes(head);
        stream.Write(bytes, 0, bytes.Length);
        stream.Write(body, 0, body.Length);
        stream.Flush();
    }
}
