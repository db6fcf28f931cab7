''' <summary>
''' Builds the classification sales detail report from a print-range form kept in shared globals. It
''' resets every range to 0–9999, sets item flags and options, then hands output to the held
''' mFrmMT2102.
''' </summary>
Public Class clsBUNRI

    '-- 20111129
    Dim frmMT2102 As mFrmMT2102

    Public Sub New()
        Me.frmMT2102 = New mFrmMT2102
    End Sub

    Public Function pfcBUNRI_REPORT(ByVal Frmプリント範囲 As Frmプリント範囲.mFrmプリント範囲, ByVal e As Integer) As DataDynamics.ActiveReports.ActiveReport


        gHeaderTitle = "分 類 別 売 上 詳 細 表"
        gFrmプリント範囲 = Frmプリント範囲

        gFrmプリント範囲.txt大分類From.Text = "0"
        gFrmプリント範囲.txt大分類To.Text = "9999"
        gFrmプリント範囲.txt分類From.Text = "0"
        gFrmプリント範囲.txt分類To.Text = "9999"
        gFrmプリント範囲.txt部門From.Text = "0"
        gFrmプリント範囲.txt部門To.Text = "9999"

        ' Items up to index 15 are written below, so the upper bound must reach 15.
        ReDim Preserve gFrmプリント範囲.gudt項目Data(gudt項目Data.Length)

        gFrmプリント範囲.gudt項目Data(4).mintFlag = 1
        gFrmプリント範囲.gudt項目Data(5).mintFlag = 1
        gFrmプリント範囲.gudt項目Data(6).mintFlag = 1
        gFrmプリント範囲.gudt項目Data(15).mintFlag = 0

        ' Both names point to one form, so this order lets chk1_1 take chk1_2's old value before
        ' it is overwritten.
        gFrmプリント範囲.chk1_1.Checked = Frmプリント範囲.chk1_2.Checked
        gFrmプリント範囲.chk1_2.Checked = Frmプリント範囲.chk1_3.Checked

        gFrmプリント範囲.rbn1_1.Checked = False
        gFrmプリント範囲.rbn1_2.Checked = True

        Select Case e
            Case 5 'プレビューのとき
                '-- 20111129
                Call Me.frmMT2102.gFrmプリント範囲_Out(5)
                ' Preview only returns a report when records were counted.
                If Me.frmMT2102.mdecRec_Cnt > 0 Then
                    Dim oReport_BUNRI_Out As New RptMT2102_Out
                    oReport_BUNRI_Out.Run()
                    Return oReport_BUNRI_Out
                Else

                    Return Nothing
                End If

            Case 8 '直接印刷のとき
                '-- 20111129
                Call Me.frmMT2102.gFrmプリント範囲_Out(8)

                ' Other codes fall through and also yield Nothing.
                Return Nothing

        End Select

    End Function

End Class
