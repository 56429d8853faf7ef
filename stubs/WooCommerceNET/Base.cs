// Stand-in for WooCommerceNET (not served): the endpoints of the REST API and the batch request.
using System.Collections.Generic;
using System.Globalization;
using System.Threading.Tasks;

namespace WooCommerceNET.Base
{
    /// <summary>One batch request (POST endpoint/batch): items to create, items to update, ids to delete.</summary>
    public class BatchObject<T>
    {
        public List<T> create { get; set; }
        public List<T> update { get; set; }
        public List<ulong> delete { get; set; }
    }

    /// <summary>An endpoint of the REST API (such as products or orders), at its path under the API root.</summary>
    public class WCItem<T>
    {
        protected readonly RestAPI API;
        protected readonly string Path;

        internal WCItem(RestAPI api, string path)
        {
            API = api;
            Path = path;
        }

        /// <summary>One page of the endpoint's records; parms are its query (page, per_page, sku, …).</summary>
        public Task<List<T>> GetAll(Dictionary<string, string> parms = null) =>
            API.SendAsync<List<T>>("GET", Path, parms, null);

        /// <summary>Creates the record and returns it as the shop stored it, with its new id.</summary>
        public Task<T> Add(T item, Dictionary<string, string> parms = null) =>
            API.SendAsync<T>("POST", Path, parms, item);

        public Task<T> Update(ulong id, T item, Dictionary<string, string> parms = null) =>
            API.SendAsync<T>("PUT", Path + "/" + id.ToString(CultureInfo.InvariantCulture), parms, item);

        /// <summary>Deletes the record (force: at once rather than to the trash) and returns it.</summary>
        public Task<T> Delete(ulong id, bool force = false, Dictionary<string, string> parms = null)
        {
            var query = parms == null ? new Dictionary<string, string>() : new Dictionary<string, string>(parms);
            query["force"] = force ? "true" : "false";
            return API.SendAsync<T>("DELETE", Path + "/" + id.ToString(CultureInfo.InvariantCulture), query, null);
        }

        /// <summary>Sends the batch to the endpoint's batch path.</summary>
        public Task DeleteRange(BatchObject<T> items) =>
            API.SendAsync<object>("POST", Path + "/batch", null, items);
    }

    /// <summary>An endpoint under a parent record (such as products/{id}/variations).</summary>
    public class WCSubItem<T>
    {
        private readonly RestAPI api;
        private readonly string pathFormat;

        internal WCSubItem(RestAPI api, string pathFormat)
        {
            this.api = api;
            this.pathFormat = pathFormat;
        }

        public Task<List<T>> GetAll(object parentId, Dictionary<string, string> parms = null) =>
            api.SendAsync<List<T>>("GET", string.Format(CultureInfo.InvariantCulture, pathFormat, parentId), parms, null);
    }
}
