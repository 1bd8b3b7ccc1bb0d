// Stand-in for POS for .NET (Microsoft.PointOfService), with only the members the program calls
// (frmMyOBAdvAPI lists scanners, clsScannerOPOS opens, claims and enables one and reads its data).
// There is no device layer here: the devices are those a user declares in the file named by the
// environment variable POS_DEVICES_FILE, one a line:  Scanner|<service object name>|<feed file>
// (lines starting with # are skipped). An opened, claimed and enabled scanner watches its feed file:
// each line appended to it is one scan, delivered as a DataEvent while DataEventEnabled is set.
// ScanData holds the line's bytes with a CR, ScanDataLabel the line as written without its line end.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;

namespace Microsoft.PointOfService
{
    public static class DeviceType
    {
        public const string Scanner = "Scanner";
    }

    public enum ErrorCode
    {
        Success = 0, Closed = 101, Claimed = 102, NotClaimed = 103, NoService = 104, Disabled = 105,
        Illegal = 106, NoHardware = 107, Offline = 108, NoExist = 109, Exists = 110, Failure = 111, Timeout = 112, Busy = 113, Extended = 114,
    }

    public class PosException : Exception
    {
        public PosException(string message) : base(message) { }
    }

    public class PosControlException : PosException
    {
        public PosControlException(string message, ErrorCode errorCode) : base(message) { ErrorCode = errorCode; }
        public ErrorCode ErrorCode { get; }
    }

    public class DeviceInfo
    {
        internal DeviceInfo(string type, string serviceObjectName, string feedFile)
        {
            Type = type;
            ServiceObjectName = serviceObjectName;
            FeedFile = feedFile;
        }

        public string Type { get; }
        public string ServiceObjectName { get; }
        internal string FeedFile { get; }
    }

    public class DeviceCollection : ReadOnlyCollection<DeviceInfo>
    {
        internal DeviceCollection(IList<DeviceInfo> devices) : base(devices) { }
    }

    public class PosExplorer
    {
        public const string DevicesFileVariable = "POS_DEVICES_FILE";
        private List<DeviceInfo> devices = new List<DeviceInfo>();

        public PosExplorer() { Refresh(); }

        /// <summary>Reads the declared devices again.</summary>
        public void Refresh()
        {
            var found = new List<DeviceInfo>();
            string path = Environment.GetEnvironmentVariable(DevicesFileVariable);
            if (!string.IsNullOrEmpty(path) && File.Exists(path))
            {
                foreach (string raw in File.ReadAllLines(path))
                {
                    string line = raw.Trim();
                    if (line.Length == 0 || line.StartsWith("#")) continue;
                    string[] parts = line.Split('|');
                    if (parts.Length < 2 || parts[1].Trim().Length == 0) continue;
                    found.Add(new DeviceInfo(parts[0].Trim(), parts[1].Trim(), parts.Length > 2 ? parts[2].Trim() : ""));
                }
            }
            devices = found;
        }

        public DeviceCollection GetDevices(string type) =>
            new DeviceCollection(devices.Where(d => string.Equals(d.Type, type, StringComparison.OrdinalIgnoreCase)).ToList());

        public PosDevice CreateInstance(DeviceInfo device)
        {
            if (device == null) throw new ArgumentNullException(nameof(device));
            if (string.Equals(device.Type, DeviceType.Scanner, StringComparison.OrdinalIgnoreCase)) return new Scanner(device);
            // In this stub only Scanner devices can be created, and any other type throws, whereas
            // POS for .NET creates instances for its other device types as well.
            throw new PosException("No service object for device type " + device.Type + ".");
        }
    }

    public abstract class PosDevice
    {
    }

    public class DataEventArgs : EventArgs
    {
        public DataEventArgs(int status) { Status = status; }
        public int Status { get; }
    }

    public delegate void DataEventHandler(object sender, DataEventArgs e);

    public class Scanner : PosDevice
    {
        // Claims are exclusive within the process, keyed by service object name.
        private static readonly Dictionary<string, Scanner> claims = new Dictionary<string, Scanner>(StringComparer.OrdinalIgnoreCase);

        private readonly DeviceInfo device;
        private readonly object gate = new object();
        private readonly Queue<byte[]> pending = new Queue<byte[]>();
        private bool opened, enabled, dataEventEnabled;
        private Timer watcher;
        private long readOffset;
        private byte[] scanData = new byte[0];
        private byte[] scanDataLabel = new byte[0];

        internal Scanner(DeviceInfo device) { this.device = device; }

        public event DataEventHandler DataEvent;

        public bool DecodeData { get; set; }

        public bool Claimed
        {
            get { lock (claims) return claims.TryGetValue(device.ServiceObjectName, out Scanner owner) && owner == this; }
        }

        public byte[] ScanData => scanData;

        public byte[] ScanDataLabel => DecodeData ? scanDataLabel : new byte[0];

        public void Open()
        {
            if (opened) throw new PosControlException("The device is already open.", ErrorCode.Illegal);
            string dir = Path.GetDirectoryName(Path.GetFullPath(device.FeedFile.Length == 0 ? "." : device.FeedFile));
            if (device.FeedFile.Length == 0 || !Directory.Exists(dir))
                throw new PosControlException("The scanner " + device.ServiceObjectName + " is not connected (no feed file " + device.FeedFile + ").", ErrorCode.NoHardware);
            opened = true;
        }

        public void Claim(int timeout)
        {
            if (!opened) throw new PosControlException("The device is not open.", ErrorCode.Closed);
            DateTime until = timeout < 0 ? DateTime.MaxValue : DateTime.UtcNow.AddMilliseconds(timeout);
            while (true)
            {
                lock (claims)
                {
                    if (!claims.TryGetValue(device.ServiceObjectName, out Scanner owner) || owner == this)
                    {
                        claims[device.ServiceObjectName] = this;
                        return;
                    }
                }
                if (DateTime.UtcNow >= until) throw new PosControlException("The scanner is claimed by another application.", ErrorCode.Claimed);
                Thread.Sleep(20);
            }
        }

        public bool DeviceEnabled
        {
            get => enabled;
            set
            {
                if (!opened) throw new PosControlException("The device is not open.", ErrorCode.Closed);
                if (value == enabled) return;
                if (value)
                {
                    if (!Claimed) throw new PosControlException("The device is not claimed.", ErrorCode.NotClaimed);
                    // Only lines appended after enabling are scans.
                    readOffset = File.Exists(device.FeedFile) ? new FileInfo(device.FeedFile).Length : 0;
                    enabled = true;
                    watcher = new Timer(_ => Poll(), null, 50, 50);
                }
                else
                {
                    enabled = false;
                    watcher?.Dispose();
                    watcher = null;
                }
            }
        }

        public bool DataEventEnabled
        {
            get { lock (gate) return dataEventEnabled; }
            set
            {
                lock (gate) dataEventEnabled = value;
                if (value) ThreadPool.QueueUserWorkItem(_ => Deliver());
            }
        }

        public void ClearInput()
        {
            if (!opened) throw new PosControlException("The device is not open.", ErrorCode.Closed);
            lock (gate) pending.Clear();
        }

        public void Release()
        {
            if (!Claimed) throw new PosControlException("The device is not claimed.", ErrorCode.NotClaimed);
            if (enabled) DeviceEnabled = false;
            lock (claims) claims.Remove(device.ServiceObjectName);
        }

        public void Close()
        {
            if (!opened) throw new PosControlException("The device is not open.", ErrorCode.Closed);
            if (Claimed) Release();
            else if (enabled) DeviceEnabled = false;
            opened = false;
            lock (gate) pending.Clear();
        }

        // Reads whole lines appended to the feed file since the last poll and queues them.
        private void Poll()
        {
            if (!enabled || !File.Exists(device.FeedFile)) return;
            byte[] added;
            using (var fs = new FileStream(device.FeedFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite | FileShare.Delete))
            {
                if (fs.Length < readOffset) readOffset = 0;
                fs.Seek(readOffset, SeekOrigin.Begin);
                added = new byte[fs.Length - readOffset];
                int n = 0;
                while (n < added.Length) { int r = fs.Read(added, n, added.Length - n); if (r <= 0) break; n += r; }
                int lastEnd = Array.LastIndexOf(added, (byte)'\n', n - 1);
                if (n == 0 || lastEnd < 0) return;
                readOffset += lastEnd + 1;
                Array.Resize(ref added, lastEnd + 1);
            }
            lock (gate)
            {
                int start = 0;
                for (int i = 0; i < added.Length; i++)
                {
                    if (added[i] != (byte)'\n') continue;
                    int end = i > start && added[i - 1] == (byte)'\r' ? i - 1 : i;
                    if (end > start) pending.Enqueue(added.Skip(start).Take(end - start).ToArray());
                    start = i + 1;
                }
            }
            Deliver();
        }

        // Like a POS for .NET control: each DataEvent clears DataEventEnabled, so the handler sets it again for the next scan.
        private void Deliver()
        {
            byte[] label;
            lock (gate)
            {
                if (!dataEventEnabled || !enabled || pending.Count == 0) return;
                label = pending.Dequeue();
                dataEventEnabled = false;
                scanDataLabel = label;
                scanData = label.Concat(new[] { (byte)'\r' }).ToArray();
            }
            DataEvent?.Invoke(this, new DataEventArgs(0));
        }
    }
}
