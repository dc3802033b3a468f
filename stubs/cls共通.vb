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
            ' 締め日（99 は月末、月に無い日も月末）: the last day of a closing month, month 0 or 13 allowed
            Dim fnc締め = Function(intY As Integer, intM As Integer) As Date
                              Dim dtm As Date = New Date(intY, 1, 1).AddMonths(intM - 1)
                              Return dtm.AddDays(Math.Min(mint締日, Date.DaysInMonth(dtm.Year, dtm.Month)) - 1)
                          End Function
            Dim dtmDate As Date = Date.ParseExact(CStr(mintStartDate), "yyyyMMdd", Nothing)
            ' 締め月: from the day after the previous closing to the closing on or after the date
            Dim dtmEnd As Date = fnc締め(dtmDate.Year, dtmDate.Month)
            If dtmDate > dtmEnd Then dtmEnd = fnc締め(dtmDate.Year, dtmDate.Month + 1)
            mintStart月日付 = CInt(fnc締め(dtmEnd.Year, dtmEnd.Month - 1).AddDays(1).ToString("yyyyMMdd"))
            mintEnd月日付 = CInt(dtmEnd.ToString("yyyyMMdd"))
            ' 年度: the twelve closing months ending with the closing month of mint期首 (決算月)
            Dim intYear As Integer = If(dtmEnd.Month > mint期首, dtmEnd.Year + 1, dtmEnd.Year)
            mintStart年日付 = CInt(fnc締め(intYear - 1, mint期首).AddDays(1).ToString("yyyyMMdd"))
            mintEnd年日付 = CInt(fnc締め(intYear, mint期首).ToString("yyyyMMdd"))
            Return True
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
