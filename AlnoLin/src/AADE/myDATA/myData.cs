/*
 * Wraps four HTTP calls to the AADE myDATA service: one GET that retrieves invoices and three
 * POSTs that send XML bodies for invoices, income classification and expenses classification. Each
 * call reads the shared user ID and subscription key, which go out as the aade-user-id and
 * Ocp-Apim-Subscription-Key headers, and its own URL property, so all of these must be set before
 * calling. The request methods are async void, so they return to the caller at their first await.
 * Each call's outcome later lands in that call's response, content or exception properties.
 * Dispose only clears the stored exceptions.
 */
using System;
using System.Text;

using System.Net;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Web;

namespace AlnoLin.AADE.myDATA
{
    public class myData


    {
        #region "Constructors"

        /// <summary>
        /// Default constructor.
        /// </summary>
        public myData() : base()
        {

        }

        /// <summary>
        /// Overloaded constructor
        /// </summary>
        /// <param name="mAadeUserId">AADE User ID</param>
        /// <param name="mOcpApimSubscriptionKey">AADE Subscription Key</param>
        public myData(string mAadeUserId, string mOcpApimSubscriptionKey) : this()
        {
            this.AadeUserID = mAadeUserId;
            this.OcpApimSubscriptionKey = mOcpApimSubscriptionKey;

        }

        #endregion

        #region "Properties"
        /// <summary>
        /// AADE User ID
        /// </summary>
        /// 
        private string mAadeUserId = "";
        /// <summary>
        /// Sent verbatim as the aade-user-id header on all four requests; it starts as an empty
        /// string, not null.
        /// </summary>
        public string AadeUserID
        {
            get { return mAadeUserId; }
            set { mAadeUserId = value; }
        }

        /// <summary>
        /// AADE Subscription Key
        /// </summary>
        private string mOcpApimSubscriptionKey = "";

        /// <summary>
        /// Sent verbatim as the Ocp-Apim-Subscription-Key header on all four requests; it starts as
        /// an empty string.
        /// </summary>
        public string OcpApimSubscriptionKey
        {
            get { return mOcpApimSubscriptionKey; }
            set { mOcpApimSubscriptionKey = value; }
        }


    


        #endregion

        #region "Request Invoices Methods"
        private string mRequestInvoicesURL = "";
        /// <summary>
        /// Base address for RequestInvoices. The encoded query string is appended with no separator
        /// added, so the value must already end where the query begins, for example with '?'.
        /// </summary>
        public string RequestInvoicesURL
        {
            get { return mRequestInvoicesURL; }
            set { mRequestInvoicesURL = value; }
        }

        /// <summary>
        /// Sends a GET with optional mark, nextPartitionKey and nextRowKey parameters. On success
        /// the body text goes to RequestInvoicesResponse; on failure the exception goes to
        /// RequestInvoicesException. Because the method is async void the caller cannot await it,
        /// and both properties stay null until the request finishes.
        /// </summary>
        public async void RequestInvoices(string mMark = "", string mNextPartitionKey = "", string mNextRowKey = "")
        {
            string mRequestUrl = "";

            // Cleared first so that a non-null value afterwards belongs to this call; overlapping
            // calls on one instance write to the same two fields.
            this.mRequestInvoicesResponse = null;
            this.mRequestInvoicesException = null;





            // SecurityProtocol is a process-wide static value, not a per-request option, so this
            // assignment reaches beyond this call.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;

            var httpClient = new HttpClient();
            // Parsing an empty string yields an empty collection whose ToString emits URL-encoded
            // key=value pairs joined with '&', so it serves here only as a query builder.
            var nvoHttpValueCollection = System.Web.HttpUtility.ParseQueryString(string.Empty);

            // These additions run before the try block, so anything they throw is not stored in
            // RequestInvoicesException.
            httpClient.DefaultRequestHeaders.Add("aade-user-id", this.AadeUserID);
            httpClient.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", this.OcpApimSubscriptionKey);

            // Each parameter is added only when non-empty, so the defaults send no query. A null
            // argument throws at Length before the try. Example: mark "5" and nextRowKey "7" give
            // the query "mark=5&nextRowKey=7".
            if (mMark.Length > 0) nvoHttpValueCollection["mark"] = mMark;

            if (mNextPartitionKey.Length > 0) nvoHttpValueCollection["nextPartitionKey"] = mNextPartitionKey;

            if (mNextRowKey.Length > 0) nvoHttpValueCollection["nextRowKey"] = mNextRowKey;

            mRequestUrl = this.RequestInvoicesURL + nvoHttpValueCollection.ToString();


            try
            {
                // GetStringAsync throws HttpRequestException for a non-success status. An error
                // reply therefore ends up in RequestInvoicesException, and the response stays
                // null.
                this.mRequestInvoicesResponse = await httpClient.GetStringAsync(mRequestUrl);

            }
            catch (Exception ex)
            {
                this.mRequestInvoicesException = ex;
            }
        }

        private string mRequestInvoicesResponse;
        /// <summary>
        /// Raw body of the last RequestInvoices reply; null while the call is pending or after it
        /// failed.
        /// </summary>
        public string RequestInvoicesResponse
        {
            get { return this.mRequestInvoicesResponse; }
        }
        

        private Exception mRequestInvoicesException;
        public Exception RequestInvoicesException
        {
            get { return this.mRequestInvoicesException; }
        }
        #endregion


        #region "Send Invoice Methods"
        private string mSendInvoicesURL = "";
        /// <summary>
        /// POST target for SendInvoices. It is used unchanged, because the query collection in that
        /// method stays empty.
        /// </summary>
        public string SendInvoicesURL
        {
            get { return mSendInvoicesURL; }
            set { mSendInvoicesURL = value; }
        }
        /// <summary>
        /// Posts the XML string to SendInvoicesURL as UTF-8 with content type application/xml.
        /// Unlike GetStringAsync, PostAsync does not throw for an error status, so a rejected
        /// request still fills SendInvoicesResponse and SendInvoicesResponseContent. Only thrown
        /// failures, such as a null body or a network error, land in SendInvoicesException.
        /// </summary>
        public async void SendInvoices(string mBodyXMLFromInvoiceDocXSD)
        {
            string mRequestUrl = "";

            this.mSendInvoicesResponse = null;
            this.mSendInvoicesResponseContent = null;
            this.mSendInvoicesException = null;

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;

            var httpClient = new HttpClient();
            var nvoHttpValueCollection = System.Web.HttpUtility.ParseQueryString(string.Empty);


            try
            {
                httpClient.DefaultRequestHeaders.Add("aade-user-id", this.AadeUserID);
                httpClient.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", this.OcpApimSubscriptionKey);

                // The collection has no entries, so ToString returns an empty string and the URL
                // equals SendInvoicesURL.
                mRequestUrl = this.SendInvoicesURL + nvoHttpValueCollection.ToString();

                // GetBytes throws ArgumentNullException for a null body, and the catch below
                // stores it.
                byte[] buffer = System.Text.Encoding.UTF8.GetBytes(mBodyXMLFromInvoiceDocXSD);
                using (var httpContentBodyXML = new ByteArrayContent(buffer))
                {
                    httpContentBodyXML.Headers.ContentType = new MediaTypeHeaderValue("application/xml");

                    var mHttpResponseMessage = await httpClient.PostAsync(mRequestUrl, httpContentBodyXML);

                    // The message's ToString gives the status code, reason phrase and headers, not
                    // the body; the body is read on the next step.
                    this.mSendInvoicesResponse = mHttpResponseMessage.ToString();

                    this.mSendInvoicesResponseContent = await mHttpResponseMessage.Content.ReadAsStringAsync();
                }

            }
            catch (Exception ex)
            {
                this.mSendInvoicesException = ex;
            }
        }

        private string mSendInvoicesResponse;
        public string SendInvoicesResponse
        {
            get { return this.mSendInvoicesResponse; }
        }

        private string mSendInvoicesResponseContent;
        /// <summary>
        /// Body text of the last SendInvoices reply. Check it together with the status in
        /// SendInvoicesResponse, since error statuses raise no exception.
        /// </summary>
        public string SendInvoicesResponseContent
        {
            get { return this.mSendInvoicesResponseContent; }
        }

        private Exception mSendInvoicesException;
        public Exception SendInvoicesException
        {
            get { return this.mSendInvoicesException; }
        }
        #endregion


        #region "Income Classification Methods"
        private string mIncomeClassificationURL = "";
        public string IncomeClassificationURL
        {
            get { return mIncomeClassificationURL; }
            set { mIncomeClassificationURL = value; }
        }
        /// <summary>
        /// Same flow as SendInvoices: the XML body is posted to IncomeClassificationURL, and
        /// results go to the income classification fields.
        /// </summary>
        public async void IncomeClassification(string mBodyXMLFromIncomeClassXSD)
        {
            string mRequestUrl = "";

            this.mIncomeClassificationResponse = null;
            this.mIncomeClassificationResponseContent = null;
            this.mIncomeClassificationException = null;

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;

            var httpClient = new HttpClient();
            var nvoHttpValueCollection = System.Web.HttpUtility.ParseQueryString(string.Empty);


            try
            {
                httpClient.DefaultRequestHeaders.Add("aade-user-id", this.AadeUserID);
                httpClient.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", this.OcpApimSubscriptionKey);

                mRequestUrl = this.IncomeClassificationURL + nvoHttpValueCollection.ToString();

                byte[] buffer = System.Text.Encoding.UTF8.GetBytes(mBodyXMLFromIncomeClassXSD);
                using (var httpContentBodyXML = new ByteArrayContent(buffer))
                {
                    httpContentBodyXML.Headers.ContentType = new MediaTypeHeaderValue("application/xml");

                    var mHttpResponseMessage = await httpClient.PostAsync(mRequestUrl, httpContentBodyXML);

                    this.mIncomeClassificationResponse = mHttpResponseMessage.ToString();

                    this.mIncomeClassificationResponseContent = await mHttpResponseMessage.Content.ReadAsStringAsync();
                }

            }
            catch (Exception ex)
            {
                this.mIncomeClassificationException = ex;
            }
        }

        private string mIncomeClassificationResponse;
        public string IncomeClassificationResponse
        {
            get { return this.mIncomeClassificationResponse; }
        }

        private string mIncomeClassificationResponseContent;
        /// <summary>
        /// Exposes mIncomeClassificationResponseContent, the body text of the last reply.
        /// </summary>
        public string IncomeClassificationContent
        {
            get { return this.mIncomeClassificationResponseContent; }
        }

        private Exception mIncomeClassificationException;
        public Exception IncomeClassificationException
        {
            get { return this.mIncomeClassificationException; }
        }
        #endregion


        #region "Expenses Classification Methods"
        private string mExpensesClassificationURL = "";
        public string ExpensesClassificationURL
        {
            get { return mExpensesClassificationURL; }
            set { mExpensesClassificationURL = value; }
        }
        /// <summary>
        /// Same flow as SendInvoices: the XML body is posted to ExpensesClassificationURL, and
        /// results go to the expenses classification fields.
        /// </summary>
        public async void ExpensesClassification(string mBodyXMLFromExpensesClassXSD)
        {
            string mRequestUrl = "";

            this.mExpensesClassificationResponse = null;
            this.mExpensesClassificationResponseContent = null;
            this.mExpensesClassificationException = null;

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;

            var httpClient = new HttpClient();
            var nvoHttpValueCollection = System.Web.HttpUtility.ParseQueryString(string.Empty);


            try
            {
                httpClient.DefaultRequestHeaders.Add("aade-user-id", this.AadeUserID);
                httpClient.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", this.OcpApimSubscriptionKey);

                mRequestUrl = this.ExpensesClassificationURL + nvoHttpValueCollection.ToString();

                byte[] buffer = System.Text.Encoding.UTF8.GetBytes(mBodyXMLFromExpensesClassXSD);
                using (var httpContentBodyXML = new ByteArrayContent(buffer))
                {
                    httpContentBodyXML.Headers.ContentType = new MediaTypeHeaderValue("application/xml");

                    var mHttpResponseMessage = await httpClient.PostAsync(mRequestUrl, httpContentBodyXML);

                    this.mExpensesClassificationResponse = mHttpResponseMessage.ToString();

                    this.mExpensesClassificationResponseContent = await mHttpResponseMessage.Content.ReadAsStringAsync();
                }

            }
            catch (Exception ex)
            {
                this.mExpensesClassificationException = ex;
            }
        }

        private string mExpensesClassificationResponse;
        public string ExpensesClassificationResponse
        {
            get { return this.mExpensesClassificationResponse; }
        }

        private string mExpensesClassificationResponseContent;
        /// <summary>
        /// Exposes mExpensesClassificationResponseContent, the body text of the last reply.
        /// </summary>
        public string ExpensesClassificationContent
        {
            get { return this.mExpensesClassificationResponseContent; }
        }

        private Exception mExpensesClassificationException;
        public Exception ExpensesClassificationException
        {
            get { return this.mExpensesClassificationException; }
        }
        #endregion

        #region "Dispose Methods"
        /// <summary>
        /// Releases the stored state of this instance.
        /// </summary>
        private bool rbDisposed;
        /// <summary>
        /// Dispose(true) clears all four stored exceptions and sets rbDisposed. Responses, URLs and
        /// credentials are left as they are.
        /// </summary>
        public void Dispose()
        {
            this.Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Clears the stored exceptions and marks the instance as disposed.
        /// </summary>
        /// <param name="bDisposAll">True: Disposes all objects; otherwise false (default).</param>
        protected virtual void Dispose(bool bDisposAll)
        {
            // Once Dispose(true) has run, this block is skipped. Dispose(false) clears the
            // exceptions but leaves rbDisposed false, so it can repeat. The request methods never
            // read rbDisposed, so they still run after disposal.
            if (!this.rbDisposed)
            {
                this.mRequestInvoicesException = null;
                this.mSendInvoicesException = null;
                this.mIncomeClassificationException = null;
                this.mExpensesClassificationException = null;

                if (bDisposAll)
                {
                    this.rbDisposed = true;
                }
            }
        }
        #endregion
    }
}
