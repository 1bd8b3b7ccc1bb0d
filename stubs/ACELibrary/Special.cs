// Stand-in for the ERP library ACELibrary (not the real one): the business objects with members of
// their own that WelreRix calls (lookups, reports, contract listings, receipts, timesheets, item
// transactions, planning calendars), working on the ERP tables of ErpTables.sql.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using ACELibrary.Base;

namespace ACELibrary.SystemSettings
{
    /// <summary>Lookup lists: each row of Lookup is one value (LookupKey, Name) of the list LookupName.</summary>
    public class Lookup : BaseBusinessObject
    {
        public Lookup(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 16;

        /// <summary>Arguments: row count, the key (0 or null for all), the lookup list's name.</summary>
        public override DataSet Search(params object[] args)
        {
            var where = new List<string>(); var values = new List<object>();
            if (args.Length > 1 && Db.Int(args[1]) != 0) { where.Add("[LookupID] = @p" + values.Count); values.Add(Db.Int(args[1])); }
            if (args.Length > 2 && !Db.IsNull(args[2])) { where.Add("[LookupName] = @p" + values.Count); values.Add(Convert.ToString(args[2])); }
            using (var cn = Open()) return SearchRows(cn, args.Length > 0 ? Db.Int(args[0]) : 0, where, values);
        }

        /// <summary>The key of a value in a list; 0 when the list has no such value.</summary>
        public int GetLookupValueKey(string lookupName, string lookupValue)
        {
            using (var cn = Open())
            {
                var t = Db.Query(cn, null, "SELECT [LookupKey] FROM [Lookup] WHERE [LookupName] = @p0 AND [Name] = @p1", lookupName, lookupValue);
                return t.Rows.Count == 0 ? 0 : Db.Int(t.Rows[0][0]);
            }
        }
    }

    /// <summary>
    /// Calendars belong to a facility, an employee or a workstation. Each has working-week days
    /// (hours per day of week), base calendars it builds on, and exceptions (hours on a date).
    /// </summary>
    public class PlanningCalendar : BaseBusinessObject
    {
        public PlanningCalendar(string userName, string connectionString) : base(userName, connectionString) { }

        private DataSet OwnerSearch(string ownerColumn, int ownerID, int rowCount, object id, string name)
        {
            var where = new List<string> { "[" + ownerColumn + "] = @p0" }; var values = new List<object> { ownerID };
            if (!Db.IsNull(id)) { where.Add("[PlanningCalendarID] = @p" + values.Count); values.Add(Db.Int(id)); }
            if (!Db.IsNull(name) && name.Replace('*', '%') != "%") { where.Add("[Name] LIKE @p" + values.Count); values.Add(name.Replace('*', '%')); }
            using (var cn = Open()) return SearchRows(cn, rowCount, where, values);
        }

        public DataSet FacilityCalendarSearch(int facilityID, int rowCount, object id, string name) => OwnerSearch("FacilityID", facilityID, rowCount, id, name);
        public DataSet EmployeeCalendarSearch(int employeeID, int rowCount, object id, string name) => OwnerSearch("EmployeeID", employeeID, rowCount, id, name);
        public DataSet ProductionWorkStationCalendarSearch(int workStationID, int rowCount, object id, string name) => OwnerSearch("ProductionWorkStationID", workStationID, rowCount, id, name);

        private int OwnerInsert(string ownerColumn, int ownerID, DataSet ds)
        {
            int key = -1;
            using (var cn = Open())
                foreach (DataRow row in MainRows(ds))
                    key = Db.InsertRow(cn, null, "PlanningCalendar", "PlanningCalendarID", row,
                        new Dictionary<string, object>(Stamp(true), StringComparer.OrdinalIgnoreCase) { [ownerColumn] = ownerID });
            return key;
        }

        public int FacilityCalendarInsert(int facilityID, DataSet ds) => OwnerInsert("FacilityID", facilityID, ds);
        public int EmployeeCalendarInsert(int employeeID, DataSet ds) => OwnerInsert("EmployeeID", employeeID, ds);
        public int ProductionWorkStationCalendarInsert(int workStationID, DataSet ds) => OwnerInsert("ProductionWorkStationID", workStationID, ds);

        /// <summary>Hours for each date: an exception's hours on its date, else the working week's hours for the weekday.</summary>
        private DataSet WorkingTime(string ownerColumn, int ownerID, DateTime from, DateTime to, int calendarID)
        {
            var result = new DataTable("WorkingTime");
            result.Columns.Add("Date", typeof(DateTime)); result.Columns.Add("Hours", typeof(double));
            using (var cn = Open())
            {
                var calendars = calendarID != -1
                    ? new List<int> { calendarID }
                    : Db.Query(cn, null, "SELECT [PlanningCalendarID] FROM [PlanningCalendar] WHERE [" + ownerColumn + "] = @p0", ownerID).Rows.Cast<DataRow>().Select(r => Db.Int(r[0])).ToList();
                foreach (var cal in calendars)
                {
                    var week = Db.Query(cn, null, "SELECT * FROM [PlanningWorkWeek] WHERE [PlanningCalendarID] = @p0", cal);
                    var exceptions = Db.Query(cn, null, "SELECT * FROM [PlanningException] WHERE [PlanningCalendarID] = @p0", cal);
                    for (var day = from.Date; day <= to.Date; day = day.AddDays(1))
                    {
                        var ex = exceptions.Rows.Cast<DataRow>().FirstOrDefault(r => Convert.ToDateTime(r["ExceptionDate"]).Date == day);
                        var wd = week.Rows.Cast<DataRow>().FirstOrDefault(r => Db.Int(r["DayOfWeek"]) == (int)day.DayOfWeek);
                        double hours = ex != null ? Convert.ToDouble(ex["Hours"]) : wd != null ? Convert.ToDouble(wd["Hours"]) : 0;
                        result.Rows.Add(day, hours);
                    }
                }
            }
            return Wrap("WorkingTimeObject", "WorkingTime", result);
        }

        public DataSet GetFacilityWorkingTime(int facilityID, DateTime from, DateTime to, int calendarID) => WorkingTime("FacilityID", facilityID, from, to, calendarID);
        public DataSet GetEmployeeWorkingTime(int employeeID, DateTime from, DateTime to) => WorkingTime("EmployeeID", employeeID, from, to, -1);
        public DataSet GetProductionWorkStationWorkingTime(int workStationID, DateTime from, DateTime to) => WorkingTime("ProductionWorkStationID", workStationID, from, to, -1);

        private DataSet Rows(string table, string column, int value, string dataSetName)
        {
            using (var cn = Open()) return Wrap(dataSetName, table, Db.Query(cn, null, "SELECT * FROM [" + table + "] WHERE [" + column + "] = @p0", value));
        }

        private int InsertFor(string table, int calendarID, DataSet ds)
        {
            int key = -1;
            using (var cn = Open())
                foreach (DataRow row in ds.Tables[table].Rows)
                    key = Db.InsertRow(cn, null, table, table + "ID", row, new Dictionary<string, object> { ["PlanningCalendarID"] = calendarID });
            return key;
        }

        private void UpdateRows(string table, DataSet ds)
        {
            using (var cn = Open())
                foreach (DataRow row in ds.Tables[table].Rows)
                    Db.UpdateRow(cn, null, table, table + "ID", Db.Int(row[table + "ID"]), row, null);
        }

        private void DeleteByID(string table, int id)
        {
            using (var cn = Open()) Db.Execute(cn, null, "DELETE FROM [" + table + "] WHERE [" + table + "ID] = @p0", id);
        }

        public DataSet GetCalendarWorkingWeeks(int calendarID) => Rows("PlanningWorkWeek", "PlanningCalendarID", calendarID, "PlanningWorkWeekObject");
        public DataSet CalendarWorkingWeekGetByID(int id) => Rows("PlanningWorkWeek", "PlanningWorkWeekID", id, "PlanningWorkWeekObject");
        public int CalendarWorkingWeekInsert(int calendarID, DataSet ds) => InsertFor("PlanningWorkWeek", calendarID, ds);
        public void CalendarWorkingWeekUpdate(DataSet ds) => UpdateRows("PlanningWorkWeek", ds);
        public void CalendarWorkingWeekDeleteByID(int id) => DeleteByID("PlanningWorkWeek", id);

        public DataSet GetCalendarExceptions(int calendarID) => Rows("PlanningException", "PlanningCalendarID", calendarID, "PlanningExceptionObject");
        public DataSet CalendarExceptionGetByID(int id) => Rows("PlanningException", "PlanningExceptionID", id, "PlanningExceptionObject");
        public int CalendarExceptionInsert(int calendarID, DataSet ds) => InsertFor("PlanningException", calendarID, ds);
        public void CalendarExceptionUpdate(DataSet ds) => UpdateRows("PlanningException", ds);
        public void CalendarExceptionDeleteByID(int id) => DeleteByID("PlanningException", id);

        public DataSet GetCalendarBaseInstances(int calendarID) => Rows("PlanningCalendarBase", "PlanningCalendarID", calendarID, "PlanningCalendarBaseObject");

        /// <summary>Replaces the calendar's base calendars with the rows given.</summary>
        public void UpdateCalendarBaseInstances(int calendarID, DataSet ds)
        {
            using (var cn = Open())
            {
                var tx = cn.BeginTransaction();
                Db.Execute(cn, tx, "DELETE FROM [PlanningCalendarBase] WHERE [PlanningCalendarID] = @p0", calendarID);
                foreach (DataRow row in ds.Tables["PlanningCalendarBase"].Rows)
                    Db.InsertRow(cn, tx, "PlanningCalendarBase", "PlanningCalendarBaseID", row, new Dictionary<string, object> { ["PlanningCalendarID"] = calendarID });
                tx.Commit();
            }
        }
    }
}

namespace ACELibrary.Report
{
    /// <summary>Reports keep their query in ReportSQL; its parameters are @p0, @p1… in ReportParameter order.</summary>
    public class Report : BaseBusinessObject
    {
        public Report(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 2;
        protected override ChildTable[] Children => new[] { new ChildTable("ReportParameter", "ReportParameterID", "ReportID") };

        /// <summary>Fourth argument: the report type (0 for all).</summary>
        protected override void AddSearchFilters(object[] args, DataTable shape, List<string> where, List<object> values)
        {
            if (args.Length > 3 && Db.Int(args[3]) != 0) { where.Add("[ReportType] = @p" + values.Count); values.Add(Db.Int(args[3])); }
        }

        public DataSet Execute(int reportID, object[] parameters, bool withColumnNames)
        {
            using (var cn = Open())
            {
                var report = Db.Query(cn, null, "SELECT [Name], [ReportSQL] FROM [Report] WHERE [ReportID] = @p0", reportID);
                if (report.Rows.Count == 0) throw new ApplicationException("Report " + reportID + " does not exist.");
                var data = Db.Query(cn, null, Convert.ToString(report.Rows[0]["ReportSQL"]), parameters ?? new object[0]);
                data.TableName = Convert.ToString(report.Rows[0]["Name"]);
                return Wrap("ReportResult", data.TableName, data);
            }
        }
    }
}

namespace ACELibrary.ContractManagement.Detailed
{
    /// <summary>A contract's detailed listing: its drawings, the marks on them and the marks' items.</summary>
    public class ContractListing : BaseBusinessObject
    {
        public ContractListing(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 45;

        public DataSet GetDrawings(int contractListingID)
        {
            using (var cn = Open())
                return Wrap("ContractListingObject", "ContractDrawing", Db.Query(cn, null, "SELECT * FROM [ContractDrawing] WHERE [ContractListingID] = @p0 ORDER BY [ContractDrawingID]", contractListingID));
        }

        /// <summary>Marks of the listing, of one drawing when drawingID is above 0; phases are joined in when asked.</summary>
        public DataSet GetMarks(int contractListingID, int contractDrawingID, bool displayPhases, bool onlyUnassigned, bool onlyIncomplete)
        {
            var sql = "SELECT * FROM [ContractMark] WHERE [ContractListingID] = @p0";
            var values = new List<object> { contractListingID };
            if (contractDrawingID > 0) { sql += " AND [ContractDrawingID] = @p1"; values.Add(contractDrawingID); }
            using (var cn = Open())
            {
                var ds = Wrap("ContractListingObject", "ContractMark", Db.Query(cn, null, sql + " ORDER BY [ContractMarkID]", values.ToArray()));
                if (!displayPhases) ds.Tables[0].Columns.Remove("ContractPhaseID");
                return ds;
            }
        }

        public DataSet GetMarkItems(int contractMarkID, Guid trackingGuid, bool onlyUnassigned)
        {
            var sql = "SELECT * FROM [ContractMarkItem] WHERE [ContractMarkID] = @p0";
            var values = new List<object> { contractMarkID };
            if (trackingGuid != Guid.Empty) { sql += " AND [TrackingGuid] = @p1"; values.Add(trackingGuid); }
            using (var cn = Open()) return Wrap("ContractListingObject", "ContractMarkItem", Db.Query(cn, null, sql, values.ToArray()));
        }
    }
}

namespace ACELibrary.Suppliers
{
    /// <summary>Receipts against purchase orders; a receipt's key is TransactionID. Its items read with their order's number as Order.</summary>
    public class PurchaseOrderReceipt : BaseBusinessObject
    {
        public PurchaseOrderReceipt(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 53;
        protected override string KeyColumn => "TransactionID";
        protected override ChildTable[] Children => new[] { new ChildTable("PurchaseOrderReceiptItem", "TransActionLineID", "TransactionID", null,
            ", (SELECT [Name] FROM [PurchaseOrder] WHERE [PurchaseOrder].[PurchaseOrderID] = [PurchaseOrderReceiptItem].[PurchaseOrderID]) AS [Order]") };

        /// <summary>One receipt line per order line still to receive, for the quantity outstanding.</summary>
        public DataSet PrefillReceipt(int purchaseOrderID, int transactionID)
        {
            using (var cn = Open())
            {
                var lines = Db.Query(cn, null,
                    "SELECT [PurchaseOrderItemID], [PurchaseOrderID], [ItemID], [Description], [OrderQuantity] - [ReceivedQuantity] AS [Quantity], [UnitID], [UnitPrice], [ItemLocationID], [CostCodeID] " +
                    "FROM [PurchaseOrderItem] WHERE [PurchaseOrderID] = @p0 AND [ReceivedinFull] = 0 ORDER BY [PurchaseOrderItemID]", purchaseOrderID);
                var ds = Wrap("PurchaseOrderReceiptObject", "PurchaseOrderReceiptItem", lines);
                lines.Columns.Add("TransactionID", typeof(int)).DefaultValue = transactionID;
                foreach (DataRow r in lines.Rows) r["TransactionID"] = transactionID;
                return ds;
            }
        }
    }

    public class PurchaseOrderReceiptItem : BaseBusinessObject
    {
        public PurchaseOrderReceiptItem(string userName, string connectionString) : base(userName, connectionString) { }

        /// <summary>Order lines still to receive, filtered by whichever arguments are given (0, "" or "*" leave one out).</summary>
        public DataSet SearchReceiptitems(int rows, int supplierID, string purchaseOrderName, int purchaseOrderID, int itemID, string purchaseOrderDescription,
            string supplierReference, DateTime fromDate, DateTime toDate, string itemName, string itemDescription, int sectionTypeID, string sectionSize, int contractID, object phaseID)
        {
            var where = new List<string> { "poi.[ReceivedinFull] = 0" }; var values = new List<object>();
            void Add(string clause, object value) { where.Add(string.Format(clause, "@p" + values.Count)); values.Add(value); }
            bool Given(string s) => !string.IsNullOrEmpty(s) && s != "*" && s != "%";
            if (supplierID > 0) Add("po.[SupplierID] = {0}", supplierID);
            if (purchaseOrderID > 0) Add("po.[PurchaseOrderID] = {0}", purchaseOrderID);
            if (itemID > 0) Add("poi.[ItemID] = {0}", itemID);
            if (Given(purchaseOrderName)) Add("po.[Name] LIKE {0}", purchaseOrderName.Replace('*', '%'));
            if (Given(purchaseOrderDescription)) Add("po.[Description] LIKE {0}", purchaseOrderDescription.Replace('*', '%'));
            if (Given(supplierReference)) Add("po.[SupplierReference] LIKE {0}", supplierReference.Replace('*', '%'));
            if (Given(itemDescription)) Add("poi.[Description] LIKE {0}", itemDescription.Replace('*', '%'));
            if (fromDate != DateTime.MinValue) Add("po.[OrderDate] >= {0}", fromDate);
            if (toDate != DateTime.MinValue) Add("po.[OrderDate] <= {0}", toDate);
            using (var cn = Open())
            {
                var t = Db.Query(cn, null, "SELECT poi.*, po.[Name] AS [PurchaseOrderName], po.[SupplierID] FROM [PurchaseOrderItem] AS poi INNER JOIN [PurchaseOrder] AS po ON po.[PurchaseOrderID] = poi.[PurchaseOrderID] WHERE " +
                                  string.Join(" AND ", where) + " ORDER BY poi.[PurchaseOrderItemID]", values.ToArray());
                while (rows > 0 && t.Rows.Count > rows) t.Rows.RemoveAt(t.Rows.Count - 1);
                return Wrap("PurchaseOrderReceiptObject", "PurchaseOrderReceiptItem", t);
            }
        }
    }
}

namespace ACELibrary.Production
{
    /// <summary>An employee's timesheet is the week of EmployeeTimesheet rows from a start date.</summary>
    public class EmployeeTimesheet : BaseBusinessObject
    {
        public EmployeeTimesheet(string userName, string connectionString) : base(userName, connectionString) { }
        protected override int SystemObjectID => 94;

        public DataSet GetEmployeeTimeSheet(int employeeID, DateTime startDate)
        {
            using (var cn = Open())
            {
                var ds = Wrap(DataSetName, TableName, Db.Query(cn, null,
                    "SELECT * FROM [EmployeeTimesheet] WHERE [EmployeeID] = @p0 AND [WorkDate] >= @p1 AND [WorkDate] < @p2 ORDER BY [WorkDate]",
                    employeeID, startDate.Date, startDate.Date.AddDays(7)));
                ds.Tables.Add(MetaData(ds));
                return ds;
            }
        }

        /// <summary>Replaces the week's rows with the rows given.</summary>
        public void UpdateEmployeeTimeSheet(DataSet ds, int employeeID, DateTime startDate)
        {
            using (var cn = Open())
            {
                var tx = cn.BeginTransaction();
                Db.Execute(cn, tx, "DELETE FROM [EmployeeTimesheet] WHERE [EmployeeID] = @p0 AND [WorkDate] >= @p1 AND [WorkDate] < @p2", employeeID, startDate.Date, startDate.Date.AddDays(7));
                foreach (DataRow row in MainRows(ds))
                    Db.InsertRow(cn, tx, "EmployeeTimesheet", KeyColumn, row, new Dictionary<string, object> { ["EmployeeID"] = employeeID });
                tx.Commit();
            }
        }
    }
}

namespace ACELibrary.Item
{
    /// <summary>
    /// Stock transactions share the ItemTransaction and ItemTransactionLine tables; each family reads
    /// and writes them under its own DataSet table names.
    /// </summary>
    public abstract class ItemTransactionBase : BaseBusinessObject
    {
        protected ItemTransactionBase(string userName, string connectionString) : base(userName, connectionString) { }
        protected abstract string Family { get; }
        protected abstract string LineSuffix { get; }
        protected override string TableName => "ItemInventory" + Family;
        protected override string DbTable => "ItemTransaction";
        protected override string KeyColumn => "TransactionID";
        protected override int SystemObjectID => 58;
        protected override ChildTable[] Children => new[] { new ChildTable(TableName + LineSuffix, "TransactionLineID", "TransactionID", "ItemTransactionLine") };
    }

    public class ItemTransfer : ItemTransactionBase
    {
        public ItemTransfer(string userName, string connectionString) : base(userName, connectionString) { }
        protected override string Family => "Transfer";
        protected override string LineSuffix => "Line";
    }

    public class ItemFacilityTransfer : ItemTransactionBase
    {
        public ItemFacilityTransfer(string userName, string connectionString) : base(userName, connectionString) { }
        protected override string Family => "Transfer";
        protected override string LineSuffix => "Line";
    }

    public class ItemAdjustment : ItemTransactionBase
    {
        public ItemAdjustment(string userName, string connectionString) : base(userName, connectionString) { }
        protected override string Family => "Adjustment";
        protected override string LineSuffix => "Item";
    }

    public class ItemExchangeReservations : ItemTransactionBase
    {
        public ItemExchangeReservations(string userName, string connectionString) : base(userName, connectionString) { }
        protected override string Family => "Exchange";
        protected override string LineSuffix => "Item";
    }

    /// <summary>
    /// Search over all stock transactions. Arguments: row count, item, name, section type, from and to
    /// dates, contract, phase, status, section size, item type, item name, transaction type (-1 for
    /// all), transaction (0 for all), work order, open transactions only. Three arguments are the base
    /// search's: row count, transaction, name.
    /// </summary>
    public class ItemTransactionSearch : ItemTransactionBase
    {
        public ItemTransactionSearch(string userName, string connectionString) : base(userName, connectionString) { }
        protected override string Family => "Transaction";
        protected override string LineSuffix => "Line";

        public override DataSet Search(params object[] args)
        {
            if (args.Length <= 3) return base.Search(args);
            var where = new List<string>(); var values = new List<object>();
            void Add(string clause, object value) { where.Add(string.Format(clause, "@p" + values.Count)); values.Add(value); }
            object Arg(int i) => args.Length > i ? args[i] : null;
            if (!Db.IsNull(Arg(2)) && Convert.ToString(Arg(2)).Replace('*', '%') != "%") Add("[Name] LIKE {0}", Convert.ToString(Arg(2)).Replace('*', '%'));
            if (!Db.IsNull(Arg(4))) Add("[TransactionDate] >= {0}", Convert.ToDateTime(Arg(4)));
            if (!Db.IsNull(Arg(5))) Add("[TransactionDate] <= {0}", Convert.ToDateTime(Arg(5)));
            if (Db.Int(Arg(6)) > 0) Add("[ContractID] = {0}", Db.Int(Arg(6)));
            if (!Db.IsNull(Arg(12)) && Db.Int(Arg(12)) >= 0) Add("[ItemTransactionTypeID] = {0}", Db.Int(Arg(12)));
            if (Db.Int(Arg(13)) > 0) Add("[TransactionID] = {0}", Db.Int(Arg(13)));
            if (Db.Int(Arg(14)) > 0) Add("[WorkOrderID] = {0}", Db.Int(Arg(14)));
            using (var cn = Open()) return SearchRows(cn, Db.Int(Arg(0)), where, values);
        }
    }
}
