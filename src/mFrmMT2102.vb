''' <summary>
''' Keeps the MT2102.csv rows that fall inside the form's three From/To ranges, sorts them
''' numerically, and stores them in gstr売上Data; the report is printed only when e is 8.
''' </summary>
Public Class mFrmMT2102
    Public mdecRec_Cnt As Decimal

    Public Sub gFrmプリント範囲_Out(ByVal e As Integer)
        Dim f = gFrmプリント範囲
        ' The check is inclusive at both ends, and Val turns empty text into 0.
        Dim 範囲 = Function(v, a, b) Val(a.Text) <= Val(v) AndAlso Val(v) <= Val(b.Text)
        gstr売上Data = (From s In IO.File.ReadAllLines("MT2102.csv") Let r = s.Split(","c)
            Where 範囲(r(0), f.txt大分類From, f.txt大分類To) AndAlso 範囲(r(1), f.txt分類From, f.txt分類To) AndAlso 範囲(r(2), f.txt部門From, f.txt部門To)
            Order By Val(r(0)), Val(r(1)), Val(r(2)) Select s).ToArray
        mdecRec_Cnt = gstr売上Data.Length
        If e = 8 AndAlso mdecRec_Cnt > 0 Then
            ' This must follow the filtering step, because the constructor reads gstr売上Data.
            Dim o As New RptMT2102_Out
            o.Run()
            o.Document.Print()
        End If
    End Sub
End Class
