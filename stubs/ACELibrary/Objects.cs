// Stand-in for the ERP library ACELibrary (not the real one): the business objects WelreRix names,
// each mapped to its ERP table (see ErpTables.sql), its child tables and its system object number.
using System.Collections.Generic;
using System.Data;
using ACELibrary.Base;

namespace ACELibrary.Customers
{
    public class Customer : BaseBusinessObject
    {
        public Customer(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 9;
        protected override ChildTable[] Children => new[] { new ChildTable("Address", "AddressID", "SourceKey", "CustomerAddress") };
    }

    public class SalesInvoice : BaseBusinessObject
    {
        public SalesInvoice(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 121;
        protected override ChildTable[] Children => new[] { new ChildTable("SalesInvoiceItem", "SalesInvoiceItemID", "SalesInvoiceID") };
    }

    public class SalesInvoiceItem : BaseBusinessObject
    {
        public SalesInvoiceItem(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 134;
    }

    public class SalesOrder : BaseBusinessObject
    {
        public SalesOrder(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 117;
        protected override ChildTable[] Children => new[] { new ChildTable("SalesOrderItem", "SalesOrderItemID", "SalesOrderID") };
    }

    public class SalesOrderItem : BaseBusinessObject
    {
        public SalesOrderItem(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 123;
    }
}

namespace ACELibrary.Suppliers
{
    public class Supplier : BaseBusinessObject
    {
        public Supplier(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 5;
        protected override ChildTable[] Children => new[] { new ChildTable("Address", "AddressID", "SourceKey", "SupplierAddress") };
    }

    public class PaymentTerms : BaseBusinessObject
    {
        public PaymentTerms(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 83;
    }

    public class PurchaseOrder : BaseBusinessObject
    {
        public PurchaseOrder(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 37;
        protected override ChildTable[] Children => new[] { new ChildTable("PurchaseOrderItem", "PurchaseOrderItemID", "PurchaseOrderID") };
    }

    public class PurchaseOrderItem : BaseBusinessObject
    {
        public PurchaseOrderItem(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 122;
    }
}

namespace ACELibrary.Contact
{
    public class Contact : BaseBusinessObject
    {
        public Contact(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 43;
    }
}

namespace ACELibrary.ContractManagement
{
    public class Contract : BaseBusinessObject
    {
        public Contract(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 41;
        protected override ChildTable[] Children => new[] {
            new ChildTable("ContractPhase", "ContractPhaseID", "ContractID"),
            new ChildTable("ContractInvoiceSchedule", "ContractInvoiceScheduleID", "ContractID") };
    }
}

namespace ACELibrary.ContractManagement.Detailed
{
    public class ContractItem : BaseBusinessObject
    {
        public ContractItem(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 149;
    }

    public class ContractMark : BaseBusinessObject
    {
        public ContractMark(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 148;
    }

    public class ContractMarkItem : BaseBusinessObject
    {
        public ContractMarkItem(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 124;
    }
}

namespace ACELibrary.SystemSettings
{
    public class Project : BaseBusinessObject
    {
        public Project(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 40;
    }

    public class CostCentre : BaseBusinessObject
    {
        public CostCentre(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 12;
    }

    public class CostCode : BaseBusinessObject
    {
        public CostCode(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 13;
    }

    public class Currency : BaseBusinessObject
    {
        public Currency(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 48;
    }

    public class CurrencyConversion : BaseBusinessObject
    {
        public CurrencyConversion(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 49;
    }

    public class Facility : BaseBusinessObject
    {
        public Facility(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 151;
    }

    public class TaxCode : BaseBusinessObject
    {
        public TaxCode(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 51;
    }
}

namespace ACELibrary.Estimating
{
    public class Enquiry : BaseBusinessObject
    {
        public Enquiry(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 8;
        // Enquiries travel inside a ContractObject document.
        protected override string DataSetName => "ContractObject";
        protected override ChildTable[] Children => new[] { new ChildTable("EstimateEnquiry", "EstimateEnquiryID", "EnquiryID") };
    }
}

namespace ACELibrary.Item
{
    public class Item : BaseBusinessObject
    {
        public Item(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 10;
    }

    public class Inventory : BaseBusinessObject
    {
        public Inventory(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 54;
    }

    public class Grade : BaseBusinessObject
    {
        public Grade(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 11;
        protected override ChildTable[] Children => new[] { new ChildTable("GradeCrossReference", "GradeCrossReferenceID", "GradeID") };
    }

    public class Region : BaseBusinessObject
    {
        public Region(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 38;
    }

    public class SectionType : BaseBusinessObject
    {
        public SectionType(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 29;
        protected override ChildTable[] Children => new[] { new ChildTable("SectionTypeGrade", "SectionTypeGradeID", "SectionTypeID") };
    }

    public class ItemLocation : BaseBusinessObject
    {
        public ItemLocation(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 46;
        protected override ChildTable[] Children => new[] { new ChildTable("Address", "AddressID", "SourceKey", "ItemLocationAddress") };

        /// <summary>Fourth argument: whether contract sites are listed too.</summary>
        protected override void AddSearchFilters(object[] args, DataTable shape, List<string> where, List<object> values)
        {
            if (args.Length > 3 && !Db.IsNull(args[3]) && !(bool)Db.ToColumn(args[3], typeof(bool)))
                where.Add("[IsContractSite] = 0");
        }
    }
}

namespace ACELibrary.Production
{
    public class Employee : BaseBusinessObject
    {
        public Employee(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 90;
        protected override ChildTable[] Children => new[] { new ChildTable("EmployeeHourlyRate", "EmployeeHourlyRateID", "EmployeeID") };
    }

    public class Lotting : BaseBusinessObject
    {
        public Lotting(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 78;
        protected override string TableName => "ProductionLotting";
    }

    public class ProductionProcess : BaseBusinessObject
    {
        public ProductionProcess(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 87;
    }

    public class ProductionProposedMovement : BaseBusinessObject
    {
        public ProductionProposedMovement(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 99;
    }

    public class ProductionStage : BaseBusinessObject
    {
        public ProductionStage(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 86;
    }

    public class ProductionWorkOrder : BaseBusinessObject
    {
        public ProductionWorkOrder(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 88;
        protected override ChildTable[] Children => new[] { new ChildTable("ProductionWorkOrderProcess", "ProductionWorkOrderProcessID", "ProductionWorkOrderID") };
    }

    public class ProductionWorkStation : BaseBusinessObject
    {
        public ProductionWorkStation(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 85;
    }
}
