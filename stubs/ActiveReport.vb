'-- ActiveReports (帳票エンジン) の代用品: Run は行を文字行にし、Print は標準出力へ書く。
Namespace DataDynamics.ActiveReports
    Public Class ActiveReport
        Public DataSource As Object
        Public Document As New Document

        ''' <summary>
        ''' Unlike ActiveReports, no report sections, fields or pages are rendered.
        ''' </summary>
        Public Sub Run()
            For Each r In DataSource
                Document.Lines.Add(r.ToString)
            Next
        End Sub
    End Class

    Public Class Document
        Public Name As String
        Public Lines As New List(Of String)

        Public Sub Print()
            Console.WriteLine(Name)
            Lines.ForEach(AddressOf Console.WriteLine)
        End Sub
    End Class
End Namespace
