// Stand-in for WooCommerceNET (not served): the WooCommerce REST API v3 endpoints and records, with
// the fields the program reads and writes, under the names the API gives them.
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using WooCommerceNET.Base;

namespace WooCommerceNET.WooCommerce.v3
{
    /// <summary>The endpoints of one shop.</summary>
    public class WCObject
    {
        /// <summary>
        /// Only these endpoints exist here; WooCommerceNET's WCObject also offers others, such as
        /// coupons, reports and webhooks.
        /// </summary>
        public WCObject(RestAPI api)
        {
            Product = new ProductItem(api);
            Category = new WCItem<ProductCategory>(api, "products/categories");
            Tag = new WCItem<ProductTag>(api, "products/tags");
            Attribute = new AttributeItem(api);
            Order = new WCItem<Order>(api, "orders");
            Customer = new WCItem<Customer>(api, "customers");
            ShippingMethod = new WCItem<ShippingMethod>(api, "shipping_methods");
            PaymentGateway = new WCItem<PaymentGateway>(api, "payment_gateways");
        }

        public ProductItem Product { get; }
        public WCItem<ProductCategory> Category { get; }
        public WCItem<ProductTag> Tag { get; }
        public AttributeItem Attribute { get; }
        public WCItem<Order> Order { get; }
        public WCItem<Customer> Customer { get; }
        public WCItem<ShippingMethod> ShippingMethod { get; }
        public WCItem<PaymentGateway> PaymentGateway { get; }

        /// <summary>The same endpoints as Attribute and Attribute.Terms, under their record names.</summary>
        public AttributeItem ProductAttribute => Attribute;
        public WCSubItem<ProductAttributeTerm> ProductAttributeTerm => Attribute.Terms;

        public class ProductItem : WCItem<Product>
        {
            internal ProductItem(RestAPI api) : base(api, "products")
            {
                Variations = new WCSubItem<Variation>(api, "products/{0}/variations");
            }

            public WCSubItem<Variation> Variations { get; }
        }

        public class AttributeItem : WCItem<ProductAttribute>
        {
            internal AttributeItem(RestAPI api) : base(api, "products/attributes")
            {
                Terms = new WCSubItem<ProductAttributeTerm>(api, "products/attributes/{0}/terms");
            }

            public WCSubItem<ProductAttributeTerm> Terms { get; }
        }
    }

    /// <summary>
    /// Holds only some of WooCommerceNET's Product fields: other fields the shop sends are dropped
    /// on reading, and because nulls are left out of the JSON, an Update sends only the fields that
    /// are set.
    /// </summary>
    public class Product
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public string slug { get; set; }
        public string type { get; set; }
        public string status { get; set; }
        public string description { get; set; }
        public string short_description { get; set; }
        public string sku { get; set; }
        public decimal? price { get; set; }
        public decimal? regular_price { get; set; }
        public decimal? sale_price { get; set; }
        public DateTime? date_on_sale_from { get; set; }
        public DateTime? date_on_sale_from_gmt { get; set; }
        public DateTime? date_on_sale_to { get; set; }
        public DateTime? date_on_sale_to_gmt { get; set; }
        [JsonProperty("virtual")]
        public bool? _virtual { get; set; }
        public bool? downloadable { get; set; }
        public string tax_status { get; set; }
        public bool? manage_stock { get; set; }
        public int? stock_quantity { get; set; }
        public string stock_status { get; set; }
        public bool? sold_individually { get; set; }
        public string weight { get; set; }
        public ProductDimension dimensions { get; set; }
        public string purchase_note { get; set; }
        public int? menu_order { get; set; }
        public List<ProductCategoryLine> categories { get; set; }
        public List<ProductTagLine> tags { get; set; }
        public List<ProductImage> images { get; set; }
        public List<ProductAttributeLine> attributes { get; set; }
        public List<ulong> cross_sell_ids { get; set; }
        public List<v2.ProductMeta> meta_data { get; set; }
    }

    public class ProductDimension
    {
        public string length { get; set; }
        public string width { get; set; }
        public string height { get; set; }
    }

    public class ProductImage
    {
        public ulong? id { get; set; }
        public string src { get; set; }
        public string name { get; set; }
        public string alt { get; set; }
        public int? position { get; set; }
    }

    public class ProductCategoryLine
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public string slug { get; set; }
    }

    public class ProductTagLine
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public string slug { get; set; }
    }

    public class ProductAttributeLine
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public bool? visible { get; set; }
        public List<string> options { get; set; }
    }

    public class ProductCategory
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public string slug { get; set; }
        public ulong? parent { get; set; }
        public string description { get; set; }
        public v2.ProductCategoryImage image { get; set; }
        public int? menu_order { get; set; }
    }

    public class ProductTag
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public string slug { get; set; }
    }

    public class ProductAttribute
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public string slug { get; set; }
        public string type { get; set; }
        public bool? has_archives { get; set; }
    }

    public class ProductAttributeTerm
    {
        public ulong? id { get; set; }
        public string name { get; set; }
        public string slug { get; set; }
        public string description { get; set; }
    }

    /// <summary>
    /// Only the id is kept here, unlike WooCommerceNET's Variation with its prices, stock and
    /// attributes.
    /// </summary>
    public class Variation
    {
        public ulong? id { get; set; }
    }

    /// <summary>
    /// Only some order fields are here; currency, number and the tax and coupon lines are not read.
    /// </summary>
    public class Order
    {
        public ulong? id { get; set; }
        public string status { get; set; }
        public DateTime? date_created { get; set; }
        public string payment_method { get; set; }
        public string payment_method_title { get; set; }
        public ulong? customer_id { get; set; }
        public string customer_note { get; set; }
        public v2.OrderBilling billing { get; set; }
        public v2.OrderShipping shipping { get; set; }
        public List<v2.OrderLineItem> line_items { get; set; }
        public List<v2.OrderShippingLine> shipping_lines { get; set; }
        public List<v2.OrderFeeLine> fee_lines { get; set; }
        public decimal? shipping_total { get; set; }
        public decimal? discount_total { get; set; }
        public decimal? total_tax { get; set; }
        public decimal? total { get; set; }
    }

    public class Customer
    {
        public ulong? id { get; set; }
        public DateTime? date_created { get; set; }
        public string email { get; set; }
        public string first_name { get; set; }
        public string last_name { get; set; }
        public string username { get; set; }
        public CustomerBilling billing { get; set; }
        public CustomerShipping shipping { get; set; }
    }

    /// <summary>
    /// There is no email, state or country here, though the API's customer billing block has them,
    /// so those values never reach the program.
    /// </summary>
    public class CustomerBilling
    {
        public string first_name { get; set; }
        public string last_name { get; set; }
        public string company { get; set; }
        public string address_1 { get; set; }
        public string address_2 { get; set; }
        public string city { get; set; }
        public string postcode { get; set; }
        public string phone { get; set; }
    }

    public class CustomerShipping
    {
        public string first_name { get; set; }
        public string last_name { get; set; }
        public string company { get; set; }
        public string address_1 { get; set; }
        public string address_2 { get; set; }
        public string city { get; set; }
        public string postcode { get; set; }
    }

    public class PaymentGateway
    {
        public string id { get; set; }
        public string method_title { get; set; }
    }

    public class ShippingMethod
    {
        public string id { get; set; }
        public string title { get; set; }
    }
}
