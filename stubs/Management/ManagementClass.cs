// Stand-in for System.Management (WMI), which Mono does not implement: only the class that
// SystemManager queries, Win32_NetworkAdapterConfiguration, with its IPEnabled and MacAddress
// properties, read from this machine's network interfaces.
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Net.NetworkInformation;

namespace System.Management
{
    public class ManagementObject : IDisposable
    {
        private readonly Dictionary<string, object> _properties;

        internal ManagementObject(Dictionary<string, object> properties) { _properties = properties; }

        public object this[string propertyName] => _properties[propertyName];

        public void Dispose() { }
    }

    public class ManagementObjectCollection : IEnumerable, IDisposable
    {
        private readonly List<ManagementObject> _objects;

        internal ManagementObjectCollection(List<ManagementObject> objects) { _objects = objects; }

        public IEnumerator GetEnumerator() => _objects.GetEnumerator();

        public void Dispose() { }
    }

    public class ManagementClass : IDisposable
    {
        private readonly string _className;

        public ManagementClass(string path) { _className = path; }

        public ManagementObjectCollection GetInstances()
        {
            // Any other class name throws NotSupportedException, while WMI would list that class's
            // instances.
            if (_className != "Win32_NetworkAdapterConfiguration") throw new NotSupportedException(_className);
            // Here IPEnabled needs the link up and a unicast address; in WMI it means only that
            // TCP/IP is bound and enabled.
            var adapters = NetworkInterface.GetAllNetworkInterfaces()
                .Where(n => n.NetworkInterfaceType != NetworkInterfaceType.Loopback)
                .Select(n => new ManagementObject(new Dictionary<string, object> {
                    { "IPEnabled", n.OperationalStatus == OperationalStatus.Up && n.GetIPProperties().UnicastAddresses.Count > 0 },
                    { "MacAddress", string.Join(":", n.GetPhysicalAddress().GetAddressBytes().Select(b => b.ToString("X2"))) } }));
            return new ManagementObjectCollection(adapters.ToList());
        }

        public void Dispose() { }
    }
}
