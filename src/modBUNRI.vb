''' <summary>
''' Globals shared by the range form, the filter and the report.
''' </summary>
Public Module modBUNRI
    Public gHeaderTitle As String
    Public gFrmプリント範囲 As Frmプリント範囲.mFrmプリント範囲
    Public gudt項目Data(14) As Frmプリント範囲.udt項目Data
    Public gstr売上Data() As String
End Module
