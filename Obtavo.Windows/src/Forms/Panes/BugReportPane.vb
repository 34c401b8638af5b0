Imports System.Xml
Imports Obtavo.Common
Imports Obtavo.BusinessLogic
Imports Obtavo.WinControls

Namespace Forms.Panes

    Public Class BugReportPane

        Private _Bug As String = String.Empty

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

        Protected Overrides Sub LoadPaneInternal(ByVal ParamArray loadArgs As Object())
            Me.IsAsyncMethod = False
            ' The first load argument is the error being reported: an exception, or its text.
            If Not loadArgs Is Nothing AndAlso loadArgs.Length > 0 AndAlso Not loadArgs(0) Is Nothing Then
                _Bug = loadArgs(0).ToString()
            End If
        End Sub

        Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
            Me.DetailsTextBox.Text = "sending report ..."
            Me.PictureBox1.Visible = True
            Me.PictureBox1.BringToFront()
            ' Repaint now, because the submit below blocks the UI thread and the busy image would
            ' otherwise not show until it returns.
            Me.Refresh()

            Dim messageDocument As New XmlDocument
            Dim bugInfo As XmlElement = messageDocument.CreateElement("BugInfo")
            ' Holds the error the pane was loaded with; an exception gives its type, message and stack.
            bugInfo.SetAttribute("Bug", _Bug)
            messageDocument.AppendChild(bugInfo)

            Dim supportManager As New Obtavo.BusinessLogic.SupportManager

            Try
                ' A report the service answers as not submitted fails as a thrown one does.
                If Not supportManager.SubmitBugReport(messageDocument.OuterXml) Then Throw New ApplicationException("the server did not accept it")
            Catch ex As Exception
                Me.PictureBox1.Visible = False
                Me.PictureBox1.SendToBack()
                Me.DetailsTextBox.Text = "Report could not be sent: " & ex.Message
                Me.Refresh()
                Return
            End Try
            ' If the submit throws, the image is hidden and none of the steps below run.
            Me.PictureBox1.Visible = False
            Me.PictureBox1.SendToBack()

            Me.DetailsTextBox.Text = "Report sent successfully"
            Me.CancelButton.Text = "&Close"
            Me.OkButton.Visible = False
            Me.Refresh()
        End Sub

        Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
            ' The pane must be hosted in a TaskForm; the cast throws otherwise.
            Dim myParent As TaskForm = CType(Me.ParentForm, TaskForm)
            myParent.SetModalResult(DialogResult.Cancel)
            myParent.Close()
        End Sub

    End Class

End Namespace
