// Stand-in for WooCommerceNET (not served): the REST client. Each request goes to the API root URL
// that it is given (the shop's .../wp-json/wc/v3/), with JSON bodies written and read by Newtonsoft.Json.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using System.Threading.Tasks;
using Newtonsoft.Json;

namespace WooCommerceNET
{
    /// <summary>
    /// The connection to one shop: its REST API root URL (such as https://shop/wp-json/wc/v3/), the
    /// consumer key and secret, and how they are sent. With authorizedHeader the pair goes in a Basic
    /// Authorization header; without it, over https it goes in the query string, and over http the
    /// request is signed with OAuth 1.0a (HMAC-SHA256), as WooCommerce asks there. The optional
    /// functions replace the JSON writer and reader and see each request and response.
    /// </summary>
    public class RestAPI
    {
        private static readonly JsonSerializerSettings Settings = new JsonSerializerSettings
        {
            NullValueHandling = NullValueHandling.Ignore,
            FloatParseHandling = FloatParseHandling.Decimal,
            Converters = { new DecimalAsText() },
        };

        private readonly string url;
        private readonly string key;
        private readonly string secret;
        private readonly bool authorizedHeader;
        private readonly Func<object, string> jsonSerializeFunc;
        private readonly Func<string, Type, object> jsonDeserializeFunc;
        private readonly Action<HttpWebRequest> requestFilter;
        private readonly Action<HttpWebResponse> responseFilter;

        public RestAPI(string url, string key, string secret, bool authorizedHeader = true,
            Func<object, string> jsonSerializeFunc = null, Func<string, Type, object> jsonDeserializeFunc = null,
            Action<HttpWebRequest> requestFilter = null, Action<HttpWebResponse> responseFilter = null)
        {
            this.url = url.EndsWith("/") ? url : url + "/";
            this.key = key;
            this.secret = secret;
            this.authorizedHeader = authorizedHeader;
            this.jsonSerializeFunc = jsonSerializeFunc;
            this.jsonDeserializeFunc = jsonDeserializeFunc;
            this.requestFilter = requestFilter;
            this.responseFilter = responseFilter;
        }

        /// <summary>
        /// Sends one request to endpoint (a path under the API root) with parms as its query and body,
        /// when given, as JSON, and reads the answer as T. An error answer throws with the shop's own
        /// text (WooCommerce sends {"code":…,"message":…}).
        /// </summary>
        internal async Task<T> SendAsync<T>(string method, string endpoint, Dictionary<string, string> parms, object body)
        {
            string address = url + endpoint;
            var query = new List<KeyValuePair<string, string>>();
            if (parms != null) query.AddRange(parms);
            if (!authorizedHeader)
            {
                if (address.StartsWith("https:", StringComparison.OrdinalIgnoreCase))
                {
                    query.Add(new KeyValuePair<string, string>("consumer_key", key));
                    query.Add(new KeyValuePair<string, string>("consumer_secret", secret));
                }
                else
                {
                    SignOAuth(method, address, query);
                }
            }
            if (query.Count > 0)
                address += "?" + string.Join("&", query.Select(p => Escape(p.Key) + "=" + Escape(p.Value)));

            var request = (HttpWebRequest)WebRequest.Create(address);
            request.Method = method;
            request.Accept = "application/json";
            if (authorizedHeader)
                request.Headers[HttpRequestHeader.Authorization] = "Basic " + Convert.ToBase64String(Encoding.UTF8.GetBytes(key + ":" + secret));
            requestFilter?.Invoke(request);
            if (body != null)
            {
                string json = jsonSerializeFunc != null ? jsonSerializeFunc(body) : JsonConvert.SerializeObject(body, Settings);
                byte[] data = Encoding.UTF8.GetBytes(json);
                request.ContentType = "application/json; charset=utf-8";
                using (Stream stream = await request.GetRequestStreamAsync().ConfigureAwait(false))
                    await stream.WriteAsync(data, 0, data.Length).ConfigureAwait(false);
            }

            string text;
            try
            {
                using (var response = (HttpWebResponse)await request.GetResponseAsync().ConfigureAwait(false))
                {
                    responseFilter?.Invoke(response);
                    text = Read(response);
                }
            }
            catch (WebException ex) when (ex.Response != null)
            {
                throw new Exception(Read(ex.Response), ex);
            }
            return jsonDeserializeFunc != null ? (T)jsonDeserializeFunc(text, typeof(T)) : JsonConvert.DeserializeObject<T>(text, Settings);
        }

        private static string Read(WebResponse response)
        {
            using (var reader = new StreamReader(response.GetResponseStream(), Encoding.UTF8))
                return reader.ReadToEnd();
        }

        private static string Escape(string value) => Uri.EscapeDataString(value ?? string.Empty);

        /// <summary>
        /// Adds the OAuth 1.0a parameters and their signature as WooCommerce checks it: the method,
        /// the escaped address and the escaped key=value pairs sorted by key, signed with the secret and "&amp;".
        /// </summary>
        private void SignOAuth(string method, string address, List<KeyValuePair<string, string>> query)
        {
            query.Add(new KeyValuePair<string, string>("oauth_consumer_key", key));
            query.Add(new KeyValuePair<string, string>("oauth_nonce", Guid.NewGuid().ToString("N")));
            query.Add(new KeyValuePair<string, string>("oauth_signature_method", "HMAC-SHA256"));
            query.Add(new KeyValuePair<string, string>("oauth_timestamp", ((long)(DateTime.UtcNow - new DateTime(1970, 1, 1)).TotalSeconds).ToString(CultureInfo.InvariantCulture)));
            string parameters = string.Join("%26", query.OrderBy(p => p.Key, StringComparer.Ordinal).Select(p => Escape(p.Key) + "%3D" + Escape(p.Value)));
            string baseText = method + "&" + Escape(address) + "&" + parameters;
            using (var hmac = new HMACSHA256(Encoding.UTF8.GetBytes(secret + "&")))
                query.Add(new KeyValuePair<string, string>("oauth_signature", Convert.ToBase64String(hmac.ComputeHash(Encoding.UTF8.GetBytes(baseText)))));
        }

        /// <summary>WooCommerce types prices and totals as text ("21.99"): decimals go out as such text and come back from text or numbers.</summary>
        private sealed class DecimalAsText : JsonConverter
        {
            public override bool CanConvert(Type objectType) => objectType == typeof(decimal) || objectType == typeof(decimal?);

            public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer) =>
                writer.WriteValue(((decimal)value).ToString(CultureInfo.InvariantCulture));

            public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
            {
                string text = Convert.ToString(reader.Value, CultureInfo.InvariantCulture);
                if (string.IsNullOrEmpty(text))
                    return objectType == typeof(decimal) ? 0m : (decimal?)null;
                return decimal.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture);
            }
        }
    }
}
