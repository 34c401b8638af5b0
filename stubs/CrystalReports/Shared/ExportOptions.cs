// Stand-in for CrystalDecisions.Shared (Crystal Reports): the export settings and enums the reports are given
// (ExportOptions, DiskFileDestinationOptions, ExportFormatType, ExportDestinationType, SortDirection).
namespace CrystalDecisions.Shared
{
    /// <summary>File formats a report can be exported to.</summary>
    public enum ExportFormatType
    {
        PortableDocFormat,
        WordForWindows,
        Excel
    }

    /// <summary>Where an export goes; a file on disk is the only destination.</summary>
    public enum ExportDestinationType
    {
        DiskFile
    }

    /// <summary>Direction of a report sort field.</summary>
    public enum SortDirection
    {
        AscendingOrder,
        DescendingOrder
    }

    /// <summary>What ReportDocument.Export writes, and where.</summary>
    public class ExportOptions
    {
        public ExportFormatType ExportFormatType { get; set; }

        public ExportDestinationType ExportDestinationType { get; set; }

        /// <summary>For DiskFile, a DiskFileDestinationOptions naming the file.</summary>
        public object DestinationOptions { get; set; }
    }

    /// <summary>The file an export to DiskFile is written to.</summary>
    public class DiskFileDestinationOptions
    {
        public string DiskFileName { get; set; }
    }
}
