// Stand-in for WooCommerceNET (not served): the records under their v2 names that the program and
// the v3 records use (product meta data, category image, the parts of an order).

namespace WooCommerceNET.WooCommerce.v2
{
    public class ProductMeta
    {
        public ulong? id { get; set; }
        public string key { get; set; }
        public object value { get; set; }
    }

    public class ProductCategoryImage
    {
        public ulong? id { get; set; }
        public string src { get; set; }
        public string name { get; set; }
        public string alt { get; set; }
    }

    /// <summary>
    /// The order addresses here carry no state or country, and each record has only some of
    /// WooCommerceNET's fields; JSON fields that are not declared are dropped on reading.
    /// </summary>
    public class OrderBilling
    {
        public string first_name { get; set; }
        public string last_name { get; set; }
        public string company { get; set; }
        public string address_1 { get; set; }
        public string address_2 { get; set; }
        public string city { get; set; }
        public string postcode { get; set; }
        public string email { get; set; }
        public string phone { get; set; }
    }

    public class OrderShipping
    {
        public string first_name { get; set; }
        public string last_name { get; set; }
        public string company { get; set; }
        public string address_1 { get; set; }
        public string address_2 { get; set; }
        public string city { get; set; }
        public string postcode { get; set; }
    }

    public class OrderLineItem
    {
        public ulong? product_id { get; set; }
        public string sku { get; set; }
        public string name { get; set; }
        public decimal? quantity { get; set; }
        public decimal? price { get; set; }
        public decimal? total_tax { get; set; }
        public decimal? total { get; set; }
    }

    public class OrderShippingLine
    {
        public string method_title { get; set; }
        public decimal? total { get; set; }
        public decimal? total_tax { get; set; }
    }

    public class OrderFeeLine
    {
        public string name { get; set; }
        public decimal? total { get; set; }
        public decimal? total_tax { get; set; }
    }
}
