' Stand-in for the shop system's shared library cls共通, which cannot be had: the password dialog,
' the date-range helper and the customer-label (card number) check. Only the members the program calls.

Namespace cls共通

    ''' <summary>Modal password entry; mintPassWord holds what was typed.</summary>
    Public Class mFrmPassWord
        Inherits Form
        Public mintPassWord As Integer
    End Class

    ''' <summary>Date ranges: age in whole years, the closing month and the fiscal year holding a date.</summary>
    Public Class mCls日付管理
        Public mint週開始 As Integer
        Public mint期首 As Integer
        Public mint締日 As Integer
        Public mintStartDate As Integer
        Public mintEndDate As Integer
        Public mint年齢年 As Integer
        Public mintStart月日付 As Integer
        Public mintEnd月日付 As Integer
        Public mintStart年日付 As Integer
        Public mintEnd年日付 As Integer

        Public Function Fnc日付範囲取得() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function Fnc年月範囲取得() As Boolean
            Throw New NotImplementedException()
        End Function
    End Class

    ''' <summary>Customer-label check of a card number.</summary>
    Public Class mClsＪＡＮ管理
        Public mlngInJAN As Long
        Public mintKYAKU_Label_CD As Integer
        Public mlngOutJAN As Long
        Public mintErr_CD As Integer

        Public Function Fnc顧客ラベル処理() As Boolean
            Throw New NotImplementedException()
        End Function
    End Class

End Namespace
