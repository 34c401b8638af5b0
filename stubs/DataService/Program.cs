// Stand-in for the Obtavo data services that do not ship with the client: DataAccessService (every stp_
// call of the WebService provider), DataFileService (item pictures), LicenseService (it refuses
// every request), VersionService (update checks) and FeedbackService (bug reports), SOAP 1.1
// document/literal on HttpListener, one address for all. It keeps its own data (Store.xml, Files/,
// Versions/ and Reports/ in the data folder, the store seeded on the first start) and answers each
// stored procedure by the rule its name follows (Procedures.cs).
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Runtime.Serialization.Formatters.Binary;
using System.Security;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Serialization;

namespace Obtavo.DataService
{
    static class Program
    {
        const string SoapNs = "http://schemas.xmlsoap.org/soap/envelope/";
        static readonly object Sync = new object();

        // Obtavo.DataService.exe [dataFolder] [prefix], e.g. /tmp/obtavo-data http://localhost:31415/
        static void Main(string[] args)
        {
            string dir = args.Length > 0 ? args[0] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data");
            string prefix = args.Length > 1 ? args[1] : "http://localhost:31415/";
            Db.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Entities.xsd"), dir);
            var listener = new HttpListener();
            listener.Prefixes.Add(prefix);
            listener.Start();
            Console.WriteLine("Obtavo data service stand-in at " + prefix + ", data in " + dir);
            while (true)
            {
                var context = listener.GetContext();
                ThreadPool.QueueUserWorkItem(_ => Serve(context));
            }
        }

        static void Serve(HttpListenerContext context)
        {
            string body;
            try
            {
                var doc = new XmlDocument();
                doc.Load(context.Request.InputStream);
                var ns = new XmlNamespaceManager(doc.NameTable);
                ns.AddNamespace("s", SoapNs);
                var op = (XmlElement)doc.SelectSingleNode("/s:Envelope/s:Body/*", ns);
                object result;
                lock (Sync) result = Dispatch(op);
                body = "<" + op.LocalName + "Response xmlns=\"" + op.NamespaceURI + "\">" + Element(op.LocalName + "Result", result) + "</" + op.LocalName + "Response>";
                context.Response.StatusCode = 200;
            }
            catch (Exception ex)
            {
                Console.WriteLine(ex);
                body = "<s:Fault><faultcode>s:Server</faultcode><faultstring>" + SecurityElement.Escape(ex.Message) + "</faultstring></s:Fault>";
                context.Response.StatusCode = 500;
            }
            var bytes = Encoding.UTF8.GetBytes("<?xml version=\"1.0\" encoding=\"utf-8\"?><s:Envelope xmlns:s=\"" + SoapNs +
                "\" xmlns:xsi=\"http://www.w3.org/2001/XMLSchema-instance\" xmlns:xsd=\"http://www.w3.org/2001/XMLSchema\"><s:Body>" + body + "</s:Body></s:Envelope>");
            context.Response.ContentType = "text/xml; charset=utf-8";
            // The answer goes whole, with its length, and ends its connection: sent chunked on a kept-alive connection, its last
            // chunk and the next call's "100 Continue" were small writes of their own that TCP held back until the client's
            // delayed acknowledgement (40 ms a call), and a client left waiting on such a piece froze until its 100 s timeout.
            context.Response.ContentLength64 = bytes.Length;
            context.Response.KeepAlive = false;
            try
            {
                context.Response.OutputStream.Write(bytes, 0, bytes.Length);
                context.Response.Close();
            }
            catch (IOException ex) // the client left before its answer (its program ended): the service goes on
            {
                Console.WriteLine(ex.Message);
                context.Response.Abort();
            }
        }

        static object Dispatch(XmlElement op)
        {
            Func<string, string> arg = name => op.ChildNodes.OfType<XmlElement>().FirstOrDefault(e => e.LocalName == name)?.InnerText;
            if (op.LocalName == "CreateLicense") // refused as a SOAP fault, the failure the registration wizard retries and then falls back from
                throw new NotSupportedException("This service issues no licences.");
            // DataFileService: item pictures, kept under <fullPathOnServer>\<fileNameToSave> and answered as {bytes, 0, length}.
            if (op.LocalName == "StoreFile" || op.LocalName == "LoadFile")
            {
                string file = Path.Combine(Db.Folder, "Files", string.Concat((arg("fileToLoad") ?? arg("fullPathOnServer") + "\\" + arg("fileNameToSave")).Select(ch => char.IsLetterOrDigit(ch) || ch == '.' ? ch : '_')));
                if (op.LocalName == "LoadFile")
                    return File.Exists(file) ? new object[] { File.ReadAllBytes(file), 0, (int)new FileInfo(file).Length } : null;
                // The client sends {bytes, 0, count} of a serialized Obtavo.Common.DataFile, which holds the file's bytes.
                var sent = op.GetElementsByTagName("serializableDataFile")[0].ChildNodes.OfType<XmlElement>().ToList();
                var dataFile = new BinaryFormatter().Deserialize(new MemoryStream(Convert.FromBase64String(sent[0].InnerText), 0, int.Parse(sent[2].InnerText)));
                Func<string, object> field = name => dataFile.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(dataFile);
                Directory.CreateDirectory(Path.GetDirectoryName(file));
                File.WriteAllBytes(file, ((byte[])field("_Buffer")).Skip((int)field("_Offset")).Take((int)field("_Count")).ToArray());
                return true;
            }
            // VersionService and FeedbackService: payloads and answers encrypted as the client's managers do.
            var crypt = new Obtavo.Common.SimpleEncryptionManager();
            if (op.LocalName == "CheckForUpdate") // the newest version in Versions/ (a VersionInfo element a file) above the client's
            {
                var request = new XmlDocument();
                request.LoadXml((string)crypt.Decrypt(arg("versionInfo")));
                var current = Version.Parse(((XmlElement)request.SelectSingleNode("//NodeInfo")).GetAttribute("AppVersion"));
                string versions = Path.Combine(Db.Folder, "Versions");
                var newest = (Directory.Exists(versions) ? Directory.GetFiles(versions, "*.xml") : new string[0]).Select(file =>
                {
                    var stored = new XmlDocument();
                    stored.Load(file);
                    return stored.DocumentElement;
                }).Where(v => Version.Parse(v.GetAttribute("AppVersion")) > current).OrderBy(v => Version.Parse(v.GetAttribute("AppVersion"))).LastOrDefault();
                return crypt.Encrypt("<VersionResponse>" + newest?.OuterXml + "</VersionResponse>");
            }
            if (op.LocalName == "SubmitBugReport") // kept in Reports/ with the request's sender
            {
                string reports = Path.Combine(Db.Folder, "Reports");
                Directory.CreateDirectory(reports);
                File.WriteAllText(Path.Combine(reports, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + ".xml"),
                    "<BugReport>" + crypt.Decrypt(arg("requestInfo")) + crypt.Decrypt(arg("bugReport")) + "</BugReport>");
                return crypt.Encrypt("<FeedbackResponse><FeedbackStatus SubmitSuccess=\"true\" /></FeedbackResponse>");
            }
            var command = (IDbCommand)new BinaryFormatter().Deserialize(new MemoryStream(Convert.FromBase64String(arg("serCommand"))));
            var call = new Call(command);
            object answer = Procedures.Run(call);
            Console.WriteLine(op.LocalName + " " + command.CommandText + "(" + string.Join(", ", call.Params.Select(p => p.Key + "=" + Call.Text(p.Value))) + ") -> " + call.Answered);
            switch (op.LocalName)
            {
                case "ExecuteScalar": return Procedures.AsScalar(answer, call);
                case "ExecuteNonQuery": return Serialize(Procedures.AsWritten(answer, call));
                case "ExecuteBinaryDataSet": return Serialize(Procedures.AsDataSet(answer, call));
            }
            throw new NotSupportedException(op.LocalName);
        }

        // The client reads the answer back with DataSet.ReadXml (WebSerializer.DatasetDeserialize).
        static byte[] Serialize(DataSet ds)
        {
            var stream = new MemoryStream();
            new XmlSerializer(typeof(DataSet)).Serialize(stream, ds);
            return stream.ToArray();
        }

        // An Object result travels xsi-typed; Nothing is left out (a nil element would read as XmlNode[]).
        static string Element(string name, object value)
        {
            if (value == null || value is DBNull) return "";
            if (value is byte[] bytes) return "<" + name + (name == "anyType" ? " xsi:type=\"xsd:base64Binary\">" : ">") + Convert.ToBase64String(bytes) + "</" + name + ">";
            if (value is object[] items) return "<" + name + ">" + string.Concat(items.Select(item => Element("anyType", item))) + "</" + name + ">";
            string type = value is int ? "int" : value is bool ? "boolean" : value is DateTime ? "dateTime" : value is decimal ? "decimal"
                : value is double ? "double" : value is long ? "long" : "string";
            string text = value is DateTime date ? XmlConvert.ToString(date, XmlDateTimeSerializationMode.RoundtripKind)
                : value is bool flag ? XmlConvert.ToString(flag) : Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
            return "<" + name + " xsi:type=\"xsd:" + type + "\">" + SecurityElement.Escape(text) + "</" + name + ">";
        }
    }
}
