'-- 販売システムの印刷範囲フォームの代用品: clsBUNRI が使うメンバーだけを持つ。
Namespace Frmプリント範囲
    Public Structure udt項目Data
        Public mintFlag As Integer
    End Structure

    Public Class mFrmプリント範囲
        Inherits Form
        Public txt大分類From, txt大分類To, txt分類From, txt分類To, txt部門From, txt部門To As New TextBox
        Public chk1_1, chk1_2, chk1_3 As New CheckBox
        Public rbn1_1, rbn1_2 As New RadioButton
        Public gudt項目Data() As udt項目Data
    End Class
End Namespace
