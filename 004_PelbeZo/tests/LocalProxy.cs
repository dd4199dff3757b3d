// A local stand-in for the remote hosts, reached only through the program's own proxy setting
// (Config: manual proxy 127.0.0.1 and this port): every request gets body, and its request line
// is kept.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace PelbeZo.Tests
{
    sealed class LocalProxy : IDisposable
    {
        readonly TcpListener listener = new TcpListener(IPAddress.Loopback, 0);
        public readonly List<string> Requests = new List<string>();

        public LocalProxy(string body)
        {
            listener.Start();
            Config.connecttype = (int)PROXYSET.MANUAL;
            Config.padress = "127.0.0.1";
            Config.pport = ((IPEndPoint)listener.LocalEndpoint).Port.ToString();
            byte[] b = Encoding.UTF8.GetBytes(body);
            new Thread(() =>
            {
                try
                {
                    while (true)
                        using (TcpClient c = listener.AcceptTcpClient())
                        {
                            NetworkStream s = c.GetStream();
                            StreamReader r = new StreamReader(s);
                            lock (Requests) Requests.Add(r.ReadLine());
                            while (!string.IsNullOrEmpty(r.ReadLine())) { }
                            byte[] h = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK\r\nContent-Length: " + b.Length + "\r\nConnection: close\r\n\r\n");
                            s.Write(h, 0, h.Length);
                            s.Write(b, 0, b.Length);
                        }
                }
                catch { }
            }) { IsBackground = true }.Start();
        }

        public void Dispose() => listener.Stop();
    }
}
