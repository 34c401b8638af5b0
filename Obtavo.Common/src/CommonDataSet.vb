Imports System.Runtime.Serialization

''' <summary>
''' The DataSet the parts pass around. Its tables come from the schema read into it (Entities.xsd
''' or a command's schema); Clone and Copy keep the type.
''' </summary>
<Serializable()> _
Public Class CommonDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
