Imports CrystalDecisions.CrystalReports.Engine

' The report files beside BillOfLading, in their plainest form: a report type's ReportDir names one
' of these classes (ReportViewer.CreateReport), which shows the tables of the data set its
' SchemaPath describes (Schemas\Reports\*.xsd).
Public Class InventoryReport : Inherits ReportClass : End Class
Public Class InventoryVolumeReport : Inherits ReportClass : End Class
Public Class ItemActivityReport : Inherits ReportClass : End Class
Public Class HistoryReport : Inherits ReportClass : End Class
Public Class ForecastReport : Inherits ReportClass : End Class
Public Class WorkOrderReport : Inherits ReportClass : End Class
Public Class PackingList : Inherits ReportClass : End Class
