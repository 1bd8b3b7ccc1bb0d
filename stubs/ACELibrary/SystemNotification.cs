// Stand-in for the ERP library ACELibrary (not the real one): notification messages and the settings
// that switch notifications on and off per system object and event.
using System;
using System.Collections.Generic;
using System.Data;
using ACELibrary.Base;

namespace ACELibrary.SystemNotification
{
    public class SystemNotificationMessage : BaseBusinessObject
    {
        public SystemNotificationMessage(string userName, string connectionString) : base(userName, connectionString) { }
        protected override string KeyColumn => "MessageID";

        /// <summary>Fourth and fifth arguments: unprocessed messages only, failed messages only.</summary>
        protected override void AddSearchFilters(object[] args, DataTable shape, List<string> where, List<object> values)
        {
            if (args.Length > 3 && !Db.IsNull(args[3]) && (bool)Db.ToColumn(args[3], typeof(bool))) where.Add("[Processed] = 0");
            if (args.Length > 4 && !Db.IsNull(args[4]) && (bool)Db.ToColumn(args[4], typeof(bool))) where.Add("[Failed] = 1");
        }

        /// <summary>Claims a message; only a message neither processed nor being processed can be claimed.</summary>
        public bool MarkAsProcessing(int messageID)
        {
            using (var cn = Open())
                return Db.Execute(cn, null, "UPDATE [SystemNotificationMessage] SET [Processing] = 1 WHERE [MessageID] = @p0 AND [Processed] = 0 AND [Processing] = 0", messageID) == 1;
        }

        public void MarkAsProcessed(int messageID, string notes)
        {
            using (var cn = Open())
                Db.Execute(cn, null, "UPDATE [SystemNotificationMessage] SET [Processed] = 1, [Processing] = 0, [Failed] = 0, [ProcessedOn] = @p1, [ProcessedBy] = @p2, [Notes] = @p3 WHERE [MessageID] = @p0",
                    messageID, DateTime.Now, UserName ?? "", (object)notes ?? DBNull.Value);
        }

        /// <summary>A failed message is finished too, with its reason in Notes.</summary>
        public void MarkAsFailed(int messageID, string notes)
        {
            using (var cn = Open())
                Db.Execute(cn, null, "UPDATE [SystemNotificationMessage] SET [Processed] = 1, [Processing] = 0, [Failed] = 1, [ProcessedOn] = @p1, [ProcessedBy] = @p2, [Notes] = @p3 WHERE [MessageID] = @p0",
                    messageID, DateTime.Now, UserName ?? "", (object)notes ?? DBNull.Value);
        }

        /// <summary>Makes the message pending again.</summary>
        public void Reset(int messageID)
        {
            using (var cn = Open())
                Db.Execute(cn, null, "UPDATE [SystemNotificationMessage] SET [Processed] = 0, [Processing] = 0, [Failed] = 0, [ProcessedOn] = NULL, [ProcessedBy] = NULL, [Notes] = NULL WHERE [MessageID] = @p0", messageID);
        }
    }

    public class SystemNotifcationSettings : BaseBusinessObject
    {
        public enum NotficationEventType
        {
            Insert = 1,
            Update = 2,
            Delete = 3
        }

        public SystemNotifcationSettings(string userName, string connectionString) : base(userName, connectionString) { }
        protected override string TableName => "SystemNotificationSettings";

        public void EnableNotification(int systemObjectID, NotficationEventType eventType)
        {
            SetEnabled(systemObjectID, eventType, true);
        }

        public void DisableNotification(int systemObjectID, NotficationEventType eventType)
        {
            SetEnabled(systemObjectID, eventType, false);
        }

        private void SetEnabled(int systemObjectID, NotficationEventType eventType, bool enabled)
        {
            using (var cn = Open())
                if (Db.Execute(cn, null, "UPDATE [SystemNotificationSettings] SET [Enabled] = @p2 WHERE [SystemObjectID] = @p0 AND [EventType] = @p1", systemObjectID, (int)eventType, enabled) == 0)
                    Db.Execute(cn, null, "INSERT INTO [SystemNotificationSettings] ([SystemObjectID], [EventType], [Enabled]) VALUES (@p0, @p1, @p2)", systemObjectID, (int)eventType, enabled);
        }
    }
}
