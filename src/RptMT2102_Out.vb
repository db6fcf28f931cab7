''' <summary>
''' Report that takes its title and rows from globals, read when the report is constructed.
''' </summary>
Public Class RptMT2102_Out
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        Document.Name = gHeaderTitle
        DataSource = gstr売上Data
    End Sub
End Class
