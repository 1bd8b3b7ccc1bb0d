// Stand-in for the ERP library ACELibrary (not the real one): the base business object that WelreRix
// drives. Each business object maps one DataSet (named <Object>Object) onto a main ERP table and its
// child tables, and does its reads and writes in the ERP database through System.Data.SqlClient.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Globalization;
using System.Linq;
using System.Xml;
using NotficationEventType = ACELibrary.SystemNotification.SystemNotifcationSettings.NotficationEventType;

namespace ACELibrary.Base
{
    /// <summary>A child table of a business object: its rows point at the main row through ForeignKey. Reads add the Extra columns (", expression AS [Name]").</summary>
    public class ChildTable
    {
        public string TableName, DbTable, KeyColumn, ForeignKey, Extra;
        public ChildTable(string tableName, string keyColumn, string foreignKey, string dbTable = null, string extra = "")
        {
            TableName = tableName; KeyColumn = keyColumn; ForeignKey = foreignKey; DbTable = dbTable ?? tableName; Extra = extra;
        }
    }

    /// <summary>Small SQL helpers; every value goes in as a parameter.</summary>
    public static class Db
    {
        public static SqlCommand Command(SqlConnection cn, SqlTransaction tx, string sql, IList<object> values)
        {
            var cmd = new SqlCommand(sql, cn, tx);
            for (int i = 0; values != null && i < values.Count; i++)
                cmd.Parameters.AddWithValue("@p" + i, values[i] ?? DBNull.Value);
            return cmd;
        }

        public static DataTable Query(SqlConnection cn, SqlTransaction tx, string sql, params object[] values)
        {
            var table = new DataTable();
            using (var da = new SqlDataAdapter(Command(cn, tx, sql, values))) da.Fill(table);
            return table;
        }

        public static int Execute(SqlConnection cn, SqlTransaction tx, string sql, params object[] values)
        {
            using (var cmd = Command(cn, tx, sql, values)) return cmd.ExecuteNonQuery();
        }

        /// <summary>The columns of a table, read from an empty result.</summary>
        public static DataTable Shape(SqlConnection cn, SqlTransaction tx, string table)
        {
            return Query(cn, tx, "SELECT * FROM [" + table + "] WHERE 1 = 0");
        }

        /// <summary>Converts an incoming value (often XML text) to the type of the database column.</summary>
        public static object ToColumn(object value, Type type)
        {
            if (value == null || value == DBNull.Value) return DBNull.Value;
            if (value is string s)
            {
                if (type == typeof(string)) return s;
                s = s.Trim();
                if (s.Length == 0) return DBNull.Value;
                if (type == typeof(bool)) return s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase);
                if (type == typeof(DateTime)) return XmlConvert.ToDateTime(s, XmlDateTimeSerializationMode.Local);
                if (type == typeof(Guid)) return new Guid(s);
                return Convert.ChangeType(s, type, CultureInfo.InvariantCulture);
            }
            if (type == typeof(Guid) || value.GetType() == type) return value;
            return Convert.ChangeType(value, type, CultureInfo.InvariantCulture);
        }

        /// <summary>The table's columns (less the key) that set or row give a value for, with the values converted.</summary>
        private static void Columns(SqlConnection cn, SqlTransaction tx, string table, string key, DataRow row, IDictionary<string, object> set, List<string> names, List<object> values)
        {
            foreach (DataColumn col in Shape(cn, tx, table).Columns)
            {
                if (col.ColumnName.Equals(key, StringComparison.OrdinalIgnoreCase)) continue;
                object v;
                if (set != null && set.TryGetValue(col.ColumnName, out v)) { }
                else if (row != null && row.Table.Columns.Contains(col.ColumnName)) v = row[col.ColumnName];
                else continue;
                names.Add(col.ColumnName); values.Add(ToColumn(v, col.DataType));
            }
        }

        /// <summary>Inserts the columns of row that the table has (less the identity key) and returns the new key.</summary>
        public static int InsertRow(SqlConnection cn, SqlTransaction tx, string table, string key, DataRow row, IDictionary<string, object> set)
        {
            var names = new List<string>(); var values = new List<object>();
            Columns(cn, tx, table, key, row, set, names, values);
            var sql = "INSERT INTO [" + table + "] (" + string.Join(", ", names.Select(n => "[" + n + "]")) + ") VALUES (" +
                      string.Join(", ", values.Select((v, i) => "@p" + i)) + ")";
            Execute(cn, tx, sql, values.ToArray());
            return Convert.ToInt32(Query(cn, tx, "SELECT @@IDENTITY").Rows[0][0], CultureInfo.InvariantCulture);
        }

        /// <summary>Updates the columns of row that the table has, by key; returns the rows changed.</summary>
        public static int UpdateRow(SqlConnection cn, SqlTransaction tx, string table, string key, int id, DataRow row, IDictionary<string, object> set, string extraWhere = "", params object[] extraValues)
        {
            var names = new List<string>(); var values = new List<object>();
            Columns(cn, tx, table, key, row, set, names, values);
            if (names.Count == 0) return 0;
            var sql = "UPDATE [" + table + "] SET " + string.Join(", ", names.Select((n, i) => "[" + n + "] = @p" + i)) + " WHERE [" + key + "] = @p" + values.Count;
            values.Add(id);
            int first = values.Count;
            values.AddRange(extraValues);
            if (extraWhere.Length > 0)
                sql += " AND " + string.Format(extraWhere, Enumerable.Range(first, extraValues.Length).Select(i => (object)("@p" + i)).ToArray());
            return Execute(cn, tx, sql, values.ToArray());
        }

        public static int Int(object value)
        {
            if (value == null || value == DBNull.Value) return 0;
            var s = Convert.ToString(value, CultureInfo.InvariantCulture).Trim();
            return s.Length == 0 ? 0 : Convert.ToInt32(Convert.ToDecimal(s, CultureInfo.InvariantCulture));
        }

        public static bool IsNull(object value)
        {
            return value == null || value == DBNull.Value || (value is string s && s.Trim().Length == 0);
        }
    }

    /// <summary>
    /// The base of every business object: GetByID, Search, Insert (returning the new key), Update (with
    /// the Version check and increment) and Delete on the object's tables. When notification is enabled
    /// for the object and the event, each write adds a SystemNotificationMessage row.
    /// </summary>
    public class BaseBusinessObject
    {
        protected string UserName;
        protected string ConnectionString;

        public BaseBusinessObject() { }

        public BaseBusinessObject(string userName, string connectionString)
        {
            UserName = userName; ConnectionString = connectionString;
        }

        /// <summary>The table of the DataSet that WelreRix sends and receives.</summary>
        protected virtual string TableName => GetType().Name;
        /// <summary>The ERP table it is stored in.</summary>
        protected virtual string DbTable => TableName;
        protected virtual string KeyColumn => TableName + "ID";
        protected virtual string DataSetName => TableName + "Object";
        /// <summary>The ERP's number of this object for notifications; 0 sends none.</summary>
        protected virtual int SystemObjectID => 0;
        protected virtual ChildTable[] Children => new ChildTable[0];
        protected virtual string NameColumn => "Name";

        protected SqlConnection Open()
        {
            var cn = new SqlConnection(ConnectionString);
            cn.Open();
            return cn;
        }

        /// <summary>The record with its child rows; ID 0 gives the empty shape. A MetaData table carries column defaults.</summary>
        public virtual DataSet GetByID(int id, bool forUpdate = false, string lockedBy = "")
        {
            using (var cn = Open()) return Read(cn, null, id);
        }

        protected DataSet Read(SqlConnection cn, SqlTransaction tx, int id)
        {
            var ds = new DataSet(DataSetName);
            var main = Db.Query(cn, tx, "SELECT * FROM [" + DbTable + "] WHERE [" + KeyColumn + "] = @p0", id);
            main.TableName = TableName;
            ds.Tables.Add(main);
            foreach (var child in Children)
            {
                var rows = Db.Query(cn, tx, "SELECT *" + child.Extra + " FROM [" + child.DbTable + "] WHERE [" + child.ForeignKey + "] = @p0", id);
                rows.TableName = child.TableName;
                ds.Tables.Add(rows);
            }
            ds.Tables.Add(MetaData(ds));
            return ds;
        }

        /// <summary>Defaults a new record takes: key 0, Version 0, the user as creator.</summary>
        protected virtual DataTable MetaData(DataSet ds)
        {
            var meta = new DataTable("MetaData");
            meta.Columns.Add("TableName"); meta.Columns.Add("ColumnName"); meta.Columns.Add("DefaultValue");
            foreach (DataTable t in ds.Tables)
                foreach (DataColumn c in t.Columns)
                {
                    if (c.ColumnName == "Version" || c.ColumnName.Equals(KeyColumn, StringComparison.OrdinalIgnoreCase))
                        meta.Rows.Add(t.TableName, c.ColumnName, "0");
                    else if (c.ColumnName == "CreatedBy")
                        meta.Rows.Add(t.TableName, c.ColumnName, UserName);
                }
            return meta;
        }

        /// <summary>
        /// Positional arguments: row count (0 or null for all), the key (null for all), a name pattern
        /// ("*" or "%" for all; * works as %). Further arguments belong to the object's own search.
        /// </summary>
        public virtual DataSet Search(params object[] args)
        {
            var where = new List<string>(); var values = new List<object>();
            using (var cn = Open())
            {
                var shape = Db.Shape(cn, null, DbTable);
                if (args.Length > 1 && !Db.IsNull(args[1]) && Db.Int(args[1]) != 0)
                {
                    where.Add("[" + KeyColumn + "] = @p" + values.Count); values.Add(Db.Int(args[1]));
                }
                if (args.Length > 2 && !Db.IsNull(args[2]) && shape.Columns.Contains(NameColumn))
                {
                    var pattern = Convert.ToString(args[2]).Replace('*', '%');
                    if (pattern != "%") { where.Add("[" + NameColumn + "] LIKE @p" + values.Count); values.Add(pattern); }
                }
                AddSearchFilters(args, shape, where, values);
                return SearchRows(cn, args.Length > 0 ? Db.Int(args[0]) : 0, where, values);
            }
        }

        protected virtual void AddSearchFilters(object[] args, DataTable shape, List<string> where, List<object> values) { }

        protected DataSet SearchRows(SqlConnection cn, int rowCount, List<string> where, List<object> values)
        {
            var sql = "SELECT * FROM [" + DbTable + "]" + (where.Count > 0 ? " WHERE " + string.Join(" AND ", where) : "") +
                      " ORDER BY [" + KeyColumn + "]";
            var table = Db.Query(cn, null, sql, values.ToArray());
            table.TableName = TableName;
            if (rowCount > 0) while (table.Rows.Count > rowCount) table.Rows.RemoveAt(table.Rows.Count - 1);
            var ds = new DataSet(DataSetName);
            ds.Tables.Add(table);
            return ds;
        }

        /// <summary>Inserts every row of the main table with its child rows and returns the last new key.</summary>
        public virtual int Insert(DataSet ds)
        {
            int newKey = -1;
            var inserted = new List<int>();
            using (var cn = Open())
            {
                var tx = cn.BeginTransaction();
                foreach (DataRow row in MainRows(ds))
                {
                    newKey = Db.InsertRow(cn, tx, DbTable, KeyColumn, row, Stamp(true));
                    WriteChildren(cn, tx, ds, row, newKey);
                    inserted.Add(newKey);
                }
                tx.Commit();
                foreach (var key in inserted) Notify(cn, NotficationEventType.Insert, key);
            }
            return newKey;
        }

        /// <summary>Updates every main row by key. A row whose Version differs from the stored one is refused; Version goes up by one.</summary>
        public virtual void Update(DataSet ds)
        {
            var updated = new List<int>();
            using (var cn = Open())
            {
                var tx = cn.BeginTransaction();
                foreach (DataRow row in MainRows(ds))
                {
                    if (!row.Table.Columns.Contains(KeyColumn) || Db.Int(row[KeyColumn]) <= 0)
                        throw new ApplicationException(TableName + " update needs " + KeyColumn + ".");
                    int id = Db.Int(row[KeyColumn]);
                    var stored = Db.Query(cn, tx, "SELECT * FROM [" + DbTable + "] WHERE [" + KeyColumn + "] = @p0", id);
                    if (stored.Rows.Count == 0)
                    {
                        tx.Rollback();
                        throw new ApplicationException(TableName + " " + id + " does not exist.");
                    }
                    var set = Stamp(false);
                    if (stored.Columns.Contains("Version"))
                    {
                        int version = Db.Int(stored.Rows[0]["Version"]);
                        if (row.Table.Columns.Contains("Version") && !Db.IsNull(row["Version"]) && Db.Int(row["Version"]) != version)
                        {
                            tx.Rollback();
                            throw new DBConcurrencyException(TableName + " " + id + " was changed by another user (version " + version + ").");
                        }
                        set["Version"] = version + 1;
                        if (Db.UpdateRow(cn, tx, DbTable, KeyColumn, id, row, set, "[Version] = {0}", version) != 1)
                        {
                            tx.Rollback();
                            throw new DBConcurrencyException(TableName + " " + id + " was changed by another user.");
                        }
                    }
                    else Db.UpdateRow(cn, tx, DbTable, KeyColumn, id, row, set);
                    WriteChildren(cn, tx, ds, row, id);
                    updated.Add(id);
                }
                tx.Commit();
                foreach (var key in updated) Notify(cn, NotficationEventType.Update, key);
            }
        }

        public virtual void Delete(int id)
        {
            using (var cn = Open())
            {
                var before = Read(cn, null, id);
                before.Tables.Remove("MetaData");
                var tx = cn.BeginTransaction();
                foreach (var child in Children)
                    Db.Execute(cn, tx, "DELETE FROM [" + child.DbTable + "] WHERE [" + child.ForeignKey + "] = @p0", id);
                Db.Execute(cn, tx, "DELETE FROM [" + DbTable + "] WHERE [" + KeyColumn + "] = @p0", id);
                tx.Commit();
                Notify(cn, NotficationEventType.Delete, id, before);
            }
        }

        /// <summary>Deletes the records of a DataSet that GetByID returned.</summary>
        public virtual void Delete(DataSet ds)
        {
            foreach (DataRow row in MainRows(ds).ToList()) Delete(Db.Int(row[KeyColumn]));
        }

        protected IEnumerable<DataRow> MainRows(DataSet ds)
        {
            var t = ds.Tables.Contains(TableName) ? ds.Tables[TableName] : null;
            return t == null ? Enumerable.Empty<DataRow>() : t.Rows.Cast<DataRow>().Where(r => r.RowState != DataRowState.Deleted);
        }

        protected Dictionary<string, object> Stamp(bool insert)
        {
            var set = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            if (insert) { set["CreatedBy"] = UserName; set["CreatedOn"] = DateTime.Now; set["Version"] = 1; }
            set["UpdatedBy"] = UserName; set["UpdatedOn"] = DateTime.Now;
            return set;
        }

        /// <summary>Child rows go with the main row: a row with a key is updated, one without is inserted.</summary>
        protected void WriteChildren(SqlConnection cn, SqlTransaction tx, DataSet ds, DataRow parent, int parentKey)
        {
            foreach (var child in Children)
            {
                if (!ds.Tables.Contains(child.TableName)) continue;
                var rows = ds.Tables[child.TableName].Rows.Cast<DataRow>().Where(r => r.RowState != DataRowState.Deleted).ToList();
                // With several parents, a child row belongs to the parent whose incoming key it carries.
                if (MainRows(ds).Count() > 1 && ds.Tables[child.TableName].Columns.Contains(child.ForeignKey) && parent.Table.Columns.Contains(KeyColumn))
                    rows = rows.Where(r => Convert.ToString(r[child.ForeignKey]) == Convert.ToString(parent[KeyColumn])).ToList();
                foreach (var row in rows)
                {
                    var set = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase) { [child.ForeignKey] = parentKey };
                    int key = row.Table.Columns.Contains(child.KeyColumn) ? Db.Int(row[child.KeyColumn]) : 0;
                    if (key > 0) Db.UpdateRow(cn, tx, child.DbTable, child.KeyColumn, key, row, set);
                    else Db.InsertRow(cn, tx, child.DbTable, child.KeyColumn, row, set);
                }
            }
        }

        /// <summary>Adds a SystemNotificationMessage row when the ERP's settings enable this object and event.</summary>
        protected void Notify(SqlConnection cn, NotficationEventType eventType, int key, DataSet record = null)
        {
            if (SystemObjectID == 0 || !NotificationEnabled(cn, SystemObjectID, (int)eventType)) return;
            if (record == null) { record = Read(cn, null, key); record.Tables.Remove("MetaData"); }
            Db.Execute(cn, null,
                "INSERT INTO [SystemNotificationMessage] ([SourceSystemObjectID], [SystemObjectKey], [EventType], [XML], [Processed], [Processing], [Failed], [CreatedOn], [CreatedBy]) " +
                "VALUES (@p0, @p1, @p2, @p3, 0, 0, 0, @p4, @p5)",
                SystemObjectID, key, (int)eventType, record.GetXml(), DateTime.Now, UserName ?? "");
        }

        internal static bool NotificationEnabled(SqlConnection cn, int systemObjectID, int eventType)
        {
            var t = Db.Query(cn, null, "SELECT [Enabled] FROM [SystemNotificationSettings] WHERE [SystemObjectID] = @p0 AND [EventType] = @p1", systemObjectID, eventType);
            return t.Rows.Count > 0 && Convert.ToBoolean(t.Rows[0][0]);
        }

        // User fields: field definitions per object (UserField) and their values per record (UserFieldData).
        public virtual DataSet GetUserFields()
        {
            using (var cn = Open()) return Wrap("UserFieldObject", "UserField", Db.Query(cn, null, "SELECT * FROM [UserField] WHERE [SystemObjectID] = @p0", SystemObjectID));
        }

        public virtual void UpdateUserFields(DataSet ds)
        {
            using (var cn = Open())
                foreach (DataRow row in ds.Tables["UserField"].Rows)
                {
                    var set = new Dictionary<string, object> { ["SystemObjectID"] = SystemObjectID };
                    int key = row.Table.Columns.Contains("UserFieldID") ? Db.Int(row["UserFieldID"]) : 0;
                    if (key > 0) Db.UpdateRow(cn, null, "UserField", "UserFieldID", key, row, set);
                    else Db.InsertRow(cn, null, "UserField", "UserFieldID", row, set);
                }
        }

        public virtual DataSet GetUserFieldData(int id)
        {
            using (var cn = Open())
                return Wrap("UserFieldDataObject", "UserFieldData", Db.Query(cn, null, "SELECT * FROM [UserFieldData] WHERE [SystemObjectID] = @p0 AND [BusinessObjectID] = @p1", SystemObjectID, id));
        }

        public virtual void UpdateUserFieldData(int id, DataSet ds)
        {
            using (var cn = Open())
                foreach (DataRow row in ds.Tables["UserFieldData"].Rows)
                {
                    int field = Db.Int(row["UserFieldID"]);
                    var set = new Dictionary<string, object> { ["SystemObjectID"] = SystemObjectID, ["BusinessObjectID"] = id };
                    if (Db.UpdateRow(cn, null, "UserFieldData", "UserFieldID", field, row, set, "[SystemObjectID] = {0} AND [BusinessObjectID] = {1}", SystemObjectID, id) == 0)
                        Db.InsertRow(cn, null, "UserFieldData", "UserFieldDataID", row, set);
                }
        }

        protected static DataSet Wrap(string dataSetName, string tableName, DataTable table)
        {
            table.TableName = tableName;
            var ds = new DataSet(dataSetName);
            ds.Tables.Add(table);
            return ds;
        }
    }
}
