/*
 * Runs an HTTP listener on a free local port for tests: the constructor picks the port, starts the
 * listener and a background thread, and that thread copies each request, records it and answers
 * with the text the test's callback returns. Dispose closes the listener, which ends the thread's
 * loop.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace AlnoLin.Tests
{
    /// <summary>
    /// Test helper: an HttpListener on this machine that records each request (method, URL,
    /// headers, body) and answers it with the text the test gives.
    /// </summary>
    internal sealed class LocalHttpServer : IDisposable
    {
        public sealed class Request
        {
            public string Method;
            public Uri Url;
            public WebHeaderCollection Headers = new WebHeaderCollection();
            public string Body;
        }

        private readonly HttpListener listener = new HttpListener();
        private readonly Func<Request, string> answer;
        public readonly List<Request> Requests = new List<Request>();
        public readonly string Url;

        public LocalHttpServer(Func<Request, string> answer)
        {
            this.answer = answer;
            // Port 0 makes the system choose a free port; the probe is stopped so the HttpListener
            // can take it.
            var probe = new TcpListener(IPAddress.Loopback, 0);
            probe.Start();
            int port = ((IPEndPoint)probe.LocalEndpoint).Port;
            probe.Stop();
            Url = "http://127.0.0.1:" + port + "/";
            // The prefix matches any host, while Url gives tests a loopback address to call.
            listener.Prefixes.Add("http://*:" + port + "/");
            listener.Start();
            new Thread(Serve) { IsBackground = true }.Start();
        }

        private void Serve()
        {
            while (listener.IsListening)
            {
                HttpListenerContext context;
                // GetContext throws once Dispose has closed the listener, and returning ends the
                // thread.
                try { context = listener.GetContext(); }
                catch (Exception) { return; }
                var request = new Request { Method = context.Request.HttpMethod, Url = context.Request.Url };
                request.Headers.Add(context.Request.Headers);
                using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
                    request.Body = reader.ReadToEnd();
                // Locked because the test thread reads Requests while this thread adds to it.
                lock (Requests) Requests.Add(request);
                // The callback runs on this server thread, after the request has been recorded.
                byte[] reply = Encoding.UTF8.GetBytes(answer(request));
                context.Response.ContentType = "text/html; charset=utf-8";
                context.Response.OutputStream.Write(reply, 0, reply.Length);
                context.Response.Close();
            }
        }

        public void Dispose()
        {
            listener.Close();
        }
    }
}
