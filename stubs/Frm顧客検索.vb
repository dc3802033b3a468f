' Stand-in for the shop system's customer search dialog Frm顧客検索, which cannot be had: a small
' modal dialog that finds customers by the start of their kana or name and hands back the chosen
' one's card number. Only the members the program uses.
Imports System.Data.OracleClient

Namespace Frm顧客検索
    Public Class mFrm顧客検索
        Inherits Form

        ''' <summary>True when a customer was chosen; lngKYAKU is then its card number.</summary>
        Public blnOutFlag As Boolean
        Public lngKYAKU As Long

        ''' <summary>Its own connection, opened from the program's common settings on first use.</summary>
        Private ReadOnly mobjCommDB As New clsCommDB.mclsCommDB
        Private WithEvents mtxt検索 As New TextBox
        Private WithEvents mdgv顧客 As New DataGridView

        Public Sub New()
            Me.Text = "顧客検索"
            Me.ClientSize = New Size(560, 360)
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.KeyPreview = True
            mtxt検索.SetBounds(8, 8, 544, 24)
            mdgv顧客.SetBounds(8, 40, 544, 312)
            mdgv顧客.ReadOnly = True
            mdgv顧客.AllowUserToAddRows = False
            mdgv顧客.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            mdgv顧客.MultiSelect = False
            Controls.Add(mtxt検索)
            Controls.Add(mdgv顧客)
        End Sub

        Private Sub mFrm顧客検索_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Not Visible Then Exit Sub
            blnOutFlag = False
            lngKYAKU = 0
            If mobjCommDB.mcnnMate.State <> ConnectionState.Open Then
                mobjCommDB.mstrPATH = Application.StartupPath
                If Not (mobjCommDB.pfc共通開始(Nothing) AndAlso mobjCommDB.pfcDBOpen()) Then
                    MsgBox("データベースに接続できませんでした。")
                    Me.Close()
                    Exit Sub
                End If
            End If
            mtxt検索.Focus()
            mtxt検索.SelectAll()
        End Sub

        ''' <summary>Lists the customers whose kana or name starts with the text typed.</summary>
        Private Sub mtxt検索_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mtxt検索.TextChanged
            Dim dt As New DataTable
            If mtxt検索.Text <> "" Then
                Using cmd As New OracleCommand("SELECT CCD AS カード番号, CD AS 顧客番号, NM AS 顧客名, KANA AS カナ, TEL AS 電話番号 FROM KMF " &
                                               "WHERE KAISYA = :KAISYA AND (KANA LIKE :TEXT OR NM LIKE :TEXT) ORDER BY KANA, CD, CCD", mobjCommDB.mcnnMate)
                    cmd.Parameters.AddWithValue("KAISYA", CInt(mobjCommDB.Xml初期設定.Xml会社))
                    cmd.Parameters.AddWithValue("TEXT", mtxt検索.Text & "%")
                    Using rd = cmd.ExecuteReader()
                        dt.Load(rd)
                    End Using
                End Using
            End If
            mdgv顧客.DataSource = dt
            If dt.Rows.Count > 0 Then mdgv顧客.CurrentCell = mdgv顧客.Rows(0).Cells(0)
        End Sub

        Private Sub mFrm顧客検索_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    subSelect()
                Case Keys.Escape
                    blnOutFlag = False
                    Me.Close()
            End Select
        End Sub

        Private Sub mdgv顧客_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles mdgv顧客.CellDoubleClick
            If e.RowIndex >= 0 Then
                mdgv顧客.CurrentCell = mdgv顧客.Rows(e.RowIndex).Cells(0)
                subSelect()
            End If
        End Sub

        ''' <summary>Hands back the card number of the current row and closes.</summary>
        Private Sub subSelect()
            If mdgv顧客.CurrentRow Is Nothing Then Exit Sub
            lngKYAKU = CLng(mdgv顧客.CurrentRow.Cells(0).Value)
            blnOutFlag = True
            Me.Close()
        End Sub
    End Class
End Namespace
