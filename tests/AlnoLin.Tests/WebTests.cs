/*
 * Tests the myDATA client and the Google translator against a local HTTP server that answers with
 * canned text, and then reads back what was sent through its Requests list. The myDATA calls
 * finish asynchronously, so the test polls their response and exception properties before it
 * asserts anything. The translator's address is fixed, so its request is redirected by swapping
 * the default web proxy.
 */
using System;
using System.Diagnostics;
using System.Net;
using System.Threading;
using AlnoLin.AADE.myDATA;
using AlnoLin.Web.Google;
using Xunit;

namespace AlnoLin.Tests
{
    public class WebTests
    {
        /// <summary>
        /// Polls the condition every 20 ms and gives up after 20 seconds without failing. A timeout
        /// only shows up when the assertions that follow find null values.
        /// </summary>
        private static void WaitFor(Func<bool> done)
        {
            var clock = Stopwatch.StartNew();
            while (!done() && clock.Elapsed < TimeSpan.FromSeconds(20))
                Thread.Sleep(20);
        }

        [Fact]
        public void MyDataSendsTheInvoiceXmlAndRequestsInvoicesFromAMarkWithItsKeys()
        {
            // The handler answers by method: a POST gets a success status document and anything
            // else gets the requested-invoices document, so both calls can share one server.
            using (var server = new LocalHttpServer(r => r.Method == "POST"
                ? "<ResponseDoc><response><statusCode>Success</statusCode></response></ResponseDoc>"
                : "<RequestedDoc><invoicesDoc/></RequestedDoc>"))
            {
                var aade = new myData("user1", "key1");
                aade.SendInvoicesURL = server.Url + "SendInvoices";
                // The test later expects the query to be exactly ?mark=400001, so the base address
                // ends with the question mark.
                aade.RequestInvoicesURL = server.Url + "RequestTransmittedDocs?";

                aade.SendInvoices("<InvoicesDoc><invoice/></InvoicesDoc>");
                WaitFor(() => aade.SendInvoicesResponseContent != null || aade.SendInvoicesException != null);
                Assert.Null(aade.SendInvoicesException);
                Assert.Contains("<statusCode>Success</statusCode>", aade.SendInvoicesResponseContent);

                aade.RequestInvoices("400001");
                WaitFor(() => aade.RequestInvoicesResponse != null || aade.RequestInvoicesException != null);
                Assert.Equal("<RequestedDoc><invoicesDoc/></RequestedDoc>", aade.RequestInvoicesResponse);

                // Index 0 is the send request because the second call starts only after the wait
                // on the first one ends.
                LocalHttpServer.Request sent = server.Requests[0], asked = server.Requests[1];
                Assert.Equal("/SendInvoices", sent.Url.AbsolutePath);
                Assert.Equal("<InvoicesDoc><invoice/></InvoicesDoc>", sent.Body);
                Assert.StartsWith("application/xml", sent.Headers["Content-Type"]);
                Assert.Equal("/RequestTransmittedDocs", asked.Url.AbsolutePath);
                Assert.Equal("?mark=400001", asked.Url.Query);
                Assert.Equal("user1", asked.Headers["aade-user-id"]);
                Assert.Equal("key1", asked.Headers["Ocp-Apim-Subscription-Key"]);
            }
        }

        [Fact]
        public void GoogleTranslateSendsTheLanguagePairAndReadsTheTranslatedSpan()
        {
            using (var server = new LocalHttpServer(r =>
                "<html><body><span id=result_box><span title=\"Καλημέρα\">Good &amp; morning</span></span></body></html>"))
            {
                IWebProxy saved = WebRequest.DefaultWebProxy;
                // The translation address is fixed in the code: the request reaches this
                // machine's listener through a proxy setting.
                WebRequest.DefaultWebProxy = new WebProxy(server.Url);
                try
                {
                    var translator = new GoogleTranslate("el", "en");
                    Assert.Equal("Good & morning", translator.Translate("Καλημέρα"));
                }
                finally
                {
                    // Restoring the proxy in finally keeps a failed assertion from leaving later
                    // WebRequest calls in the process routed to this listener.
                    WebRequest.DefaultWebProxy = saved;
                }
                Uri asked = server.Requests[0].Url;
                Assert.Equal("/translate_t", asked.AbsolutePath);
                // The comparison ignores case because the encoded pipe may appear as %7c or %7C.
                Assert.Contains("langpair=el%7cen", asked.Query, StringComparison.OrdinalIgnoreCase);
                Assert.Contains("text=" + Uri.EscapeDataString("Καλημέρα"), asked.Query, StringComparison.OrdinalIgnoreCase);
            }
        }
    }
}
