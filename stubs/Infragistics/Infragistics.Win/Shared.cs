// Stand-in for the control suite's shared layer (Infragistics.Shared): string table lookup, the licence
// interface (no key is made: components leave their licence unset), sub-objects that announce disposal,
// and the localized attributes the parts put on their members. Written from the callers in 001, 003 and 005.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Resources;

namespace Infragistics.Shared
{
    /// <summary>Looks texts up in a resource table; a missing name gives the name back.</summary>
    public class ResourceTable
    {
        private readonly ResourceManager manager;

        public ResourceTable(string baseName, System.Reflection.Assembly assembly)
        {
            this.manager = new ResourceManager(baseName, assembly);
        }

        public string GetString(string name, params object[] args)
        {
            string text = null;
            try { text = this.manager.GetString(name, CultureInfo.CurrentUICulture); }
            catch (MissingManifestResourceException) { }
            if (text == null)
                text = name;
            return args == null || args.Length == 0 ? text : string.Format(CultureInfo.CurrentCulture, text, args);
        }
    }

    /// <summary>The shared string table (exception texts used by several parts).</summary>
    public static class SR
    {
        private static readonly ResourceTable table = new ResourceTable("Infragistics.Shared.Strings", typeof(SR).Assembly);

        public static string GetString(string name) { return table.GetString(name); }

        public static string GetString(string name, params object[] args) { return table.GetString(name, args); }
    }

    /// <summary>Finds a collection's member by key (ignoring case), as every keyed collection of the suite does.</summary>
    public static class KeyedLookup
    {
        public static T Find<T>(IEnumerable<T> items, Func<T, string> keyOf, string key) where T : class
        {
            foreach (T item in items)
                if (string.Equals(keyOf(item), key, StringComparison.OrdinalIgnoreCase)) return item;
            return null;
        }

        /// <summary>The member of that key; an unknown key throws.</summary>
        public static T Get<T>(IEnumerable<T> items, Func<T, string> keyOf, string key) where T : class
        {
            T item = Find(items, keyOf, key);
            if (item == null) throw new ArgumentException(SR.GetString("LE_UnknownKey", key), "key");
            return item;
        }
    }

    /// <summary>A licence a component holds; the stand-in issues none.</summary>
    public class UltraLicense : License
    {
        private readonly string key;
        public UltraLicense(string key) { this.key = key; }
        public override string LicenseKey { get { return this.key; } }
        public override void Dispose() { }
    }

    public interface IUltraLicensedComponent
    {
        UltraLicense License { get; }
    }

    public delegate void SubObjectDisposedEventHandler(SubObjectBase subObject);

    /// <summary>Base of the suite's owned objects: raises SubObjectDisposed when disposed.</summary>
    public abstract class SubObjectBase : IDisposable
    {
        private bool disposed;

        public event SubObjectDisposedEventHandler SubObjectDisposed;

        public bool Disposed { get { return this.disposed; } }

        public void Dispose()
        {
            if (this.disposed)
                return;
            this.disposed = true;
            this.OnDispose();
            SubObjectDisposedEventHandler handler = this.SubObjectDisposed;
            if (handler != null)
                handler(this);
        }

        protected virtual void OnDispose() { }
    }

    [AttributeUsage(AttributeTargets.All)]
    public sealed class LocalizedDescriptionAttribute : DescriptionAttribute
    {
        public LocalizedDescriptionAttribute(string resourceName) : base(resourceName) { }
    }

    [AttributeUsage(AttributeTargets.All)]
    public sealed class LocalizedCategoryAttribute : CategoryAttribute
    {
        public LocalizedCategoryAttribute(string resourceName) : base(resourceName) { }
    }
}

namespace Infragistics.Shared.Serialization
{
    /// <summary>Marks a component whose designer code the suite writes itself; nothing is called on it here.</summary>
    public interface ICodeDomSerializable { }

    public interface ICodeDomSerializableEX { }
}
