' Stand-in for the shop system's customer search dialog Frm顧客検索, which cannot be had.
' Only the members the program uses.

Namespace Frm顧客検索
    Public Class mFrm顧客検索
        Inherits Form
        Public blnOutFlag As Boolean
        Public lngKYAKU As Long
    End Class
End Namespace
