''' <summary>
''' Writes a four-row MT2102.csv and then calls pfcBUNRI_REPORT. It expects mode 5 to return a
''' report with the rows sorted, mode 8 to print the title and rows and return Nothing, and an empty
''' file to return Nothing. Main returns the number of failures.
''' </summary>
Module Tests
    Dim p, f As Integer

    Sub 確認(ok As Boolean, name As String)
        ' In this single-line If, the colon places the FAIL message inside the Else branch as
        ' well.
        If ok Then p += 1 Else f += 1 : Console.WriteLine("FAIL " & name)
    End Sub

    Function Main() As Integer
        Dim frm As New Frmプリント範囲.mFrmプリント範囲
        Dim o As New clsBUNRI
        IO.File.WriteAllLines("MT2102.csv", {"2,1,1,300", "1,20,3,200", "10000,1,1,9", "1,3,1,100"})
        frm.txt大分類To.Text = "1"
        確認(String.Join(";", o.pfcBUNRI_REPORT(frm, 5).Document.Lines) = "1,3,1,100;1,20,3,200;2,1,1,300", "preview")

        Dim std = Console.Out, w As New IO.StringWriter
        Console.SetOut(w)
        Dim r = o.pfcBUNRI_REPORT(frm, 8)
        Console.SetOut(std)
        確認(r Is Nothing AndAlso w.ToString = "分 類 別 売 上 詳 細 表" & vbLf & "1,3,1,100" & vbLf & "1,20,3,200" & vbLf & "2,1,1,300" & vbLf, "print")

        IO.File.WriteAllText("MT2102.csv", "")
        確認(o.pfcBUNRI_REPORT(frm, 5) Is Nothing, "empty")
        Console.WriteLine($"{p} passed, {f} failed")
        Return f
    End Function
End Module
