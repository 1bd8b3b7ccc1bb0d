// Stand-in for the MYOB AccountRight API SDK's Version2 contracts (not to be had here): the contact,
// inventory, sale and ledger types the program reads and posts, with the members it uses. Property
// names are the API's JSON names.
using System;
using System.Collections.Generic;

namespace MYOB.AccountRight.SDK.Contracts.Version2
{
    /// <summary>One page of a list: Items, and Count of all that match the filter.</summary>
    public class PagedCollection<T>
    {
        public T[] Items { get; set; }
        public long? Count { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger
{
    public class TaxCodeLink
    {
        public Guid UID { get; set; }
        public string Code { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.Contact
{
    public class Address
    {
        public string Street { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string PostCode { get; set; }
        public string Country { get; set; }
    }

    public class Customer
    {
        public Guid UID { get; set; }
        public string DisplayID { get; set; }
        public bool IsIndividual { get; set; }
        public string CompanyName { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public IEnumerable<Address> Addresses { get; set; }
    }

    public class CustomerLink
    {
        public Guid UID { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.Inventory
{
    public class ItemSellingDetails
    {
        public decimal BaseSellingPrice { get; set; }
        public GeneralLedger.TaxCodeLink TaxCode { get; set; }
    }

    public class Item
    {
        public Guid UID { get; set; }
        public string Number { get; set; }
        public string Name { get; set; }
        public string Description { get; set; }
        public bool IsInventoried { get; set; }
        public decimal QuantityOnHand { get; set; }
        public ItemSellingDetails SellingDetails { get; set; }
    }

    public class ItemLink
    {
        public Guid UID { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.Sale
{
    public enum SaleStatus
    {
        Open
    }

    public class ItemInvoiceLine
    {
        public string Description { get; set; }
        public decimal ShipQuantity { get; set; }
        public decimal UnitPrice { get; set; }
        public Inventory.ItemLink Item { get; set; }
        public GeneralLedger.TaxCodeLink TaxCode { get; set; }
    }

    public class ItemInvoice
    {
        public DateTime Date { get; set; }
        public Contact.CustomerLink Customer { get; set; }
        public bool IsTaxInclusive { get; set; }
        public SaleStatus Status { get; set; }
        public IList<ItemInvoiceLine> Lines { get; set; }
    }
}
