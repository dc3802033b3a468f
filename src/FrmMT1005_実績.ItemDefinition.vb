' Positions, reveals and colours the labels of this form from a per-item layout table, in one
' private routine of a partial form class. The routine walks the table by index, and each index
' drives a fixed group of labels. Two year header blocks stack a count and an amount under a
' title. Twelve month rows align their four figure columns under those header blocks. The
' remaining entries are caption-and-value pairs, with the value to the right of its caption.
' Placement reads the current Width and Height of the labels, so label sizes and the shared colour
' values must already be set when it runs.
Imports System.Data.OracleClient

Partial Public Class FrmMT1005_実績
    Inherits System.Windows.Forms.Form

#Region "項目定義&設定処理(ヘッダ)"
    ''' <summary>
    ''' 項目定義&設定処理(ヘッダ)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub実績項目定義()

        ' Lays out the sales-history screen from the layout table gudt項目Data. An entry whose
        ' mintFlag is 1 moves its labels to mintPosX and mintPosY, shows them and sets their
        ' colours. Any other flag leaves those labels exactly as they were, so nothing is hidden
        ' here. Entries below C_本年見出し are never read. gudt項目Data must be filled before this runs,
        ' because UBound fails on an array that is Nothing.
        Dim i As Integer

        'ヘッダ部分の処理
        For i = mFrmMT1005.C_本年見出し To UBound(gudt項目Data)
            ' Each entry is matched by its index against the mFrmMT1005 constants, so the table order
            ' decides which labels an entry drives. An index with no matching Case is passed over.
            With gudt項目Data(i)
                ' Select Case runs only the first Case whose constant equals i, so the mFrmMT1005
                ' constants must all be distinct; if two shared a value, the later Case would
                ' never run and its labels would keep their designer layout.
                Select Case i
                    '---- 本年 ----
                    Case mFrmMT1005.C_本年見出し
                        '項目表示
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl本年.Top = .mintPosY
                            ' The second line of the block sits below the title by the title's
                            ' current Height plus C_Gap_Y. For example, with mintPosY 40, a title
                            ' 20 high and a gap of 4, the count and amount labels both land at Top
                            ' 64.
                            lbl本年来店数.Top = .mintPosY + lbl本年.Height + mFrmMT1005.C_Gap_Y
                            ' Copying the count label's Top keeps count and amount on one line, so
                            ' a change to the title Height or to the gap moves both together.
                            lbl本年買上額.Top = lbl本年来店数.Top
                            '位置設定
                            lbl本年.Left = .mintPosX
                            lbl本年来店数.Left = .mintPosX
                            ' The amount label starts after the count label's current Width plus
                            ' C_Gap_X. With mintPosX 100, a count label 80 wide and a gap of 4,
                            ' the amount Left is 184. These two Left values are what every month
                            ' row later copies for this year's columns.
                            lbl本年買上額.Left = .mintPosX + lbl本年来店数.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl本年.Visible = True
                            lbl本年来店数.Visible = True
                            lbl本年買上額.Visible = True
                            '背景色
                            lbl本年.BackColor = gColﾗﾍﾞﾙ背景色
                            ' Title, count and amount all take the label colour, while the month
                            ' figures under them take the data or alternate colour, which sets the
                            ' header block apart from the rows.
                            lbl本年来店数.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl本年買上額.BackColor = gColﾗﾍﾞﾙ背景色
                        End If

                    ' The prior-year block repeats the current-year arithmetic against its own
                    ' entry, so the two blocks can sit anywhere relative to each other. Their
                    ' positions alone decide where the prior-year month columns appear.
                    Case mFrmMT1005.C_前年見出し
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl前年.Top = .mintPosY
                            ' The stacking matches the current year: the second line's Top is
                            ' mintPosY plus the prior-year title's Height plus C_Gap_Y.
                            lbl前年来店数.Top = .mintPosY + lbl前年.Height + mFrmMT1005.C_Gap_Y
                            lbl前年買上額.Top = lbl前年来店数.Top
                            '位置設定
                            lbl前年.Left = .mintPosX
                            lbl前年来店数.Left = .mintPosX
                            ' These Left values feed the prior-year count and amount columns of
                            ' every month row, so moving this block in the table moves twelve rows
                            ' of figures with it.
                            lbl前年買上額.Left = .mintPosX + lbl前年来店数.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl前年.Visible = True
                            lbl前年来店数.Visible = True
                            lbl前年買上額.Visible = True
                            '背景色
                            lbl前年.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl前年来店数.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl前年買上額.BackColor = gColﾗﾍﾞﾙ背景色
                        End If
                    ' Each of C_月01 to C_月12 owns one row of four figures: this year's and
                    ' last year's counts and amounts for that month.
                    Case mFrmMT1005.C_月01
                        ' When this flag is not 1, the whole row keeps its designer position and
                        ' colour, even if the header blocks above it were moved by the table.
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月01.Top = .mintPosY                             '実績月领域
                            ' Only the month caption takes the label colour here; its four figures
                            ' are coloured further down with the row's band colour.
                            lbl月01.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            ' All five labels of the row share mintPosY with no offset, so the
                            ' figures line up exactly with the month caption. The row's height is
                            ' whatever height the labels already have.
                            lbl本年月01来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月01買上額.Top = .mintPosY
                            lbl前年月01来店数.Top = .mintPosY
                            lbl前年月01買上額.Top = .mintPosY

                            '位置設定
                            lbl月01.Left = .mintPosX
                            ' These four columns take their Left from the year header labels, not
                            ' from this row's mintPosX, so the header cases must already have run.
                            ' The loop climbs by index, so C_本年見出し and C_前年見出し must be lower than
                            ' the month indexes, or the months follow whatever Left the header
                            ' labels held at that moment.
                            lbl本年月01来店数.Left = lbl本年来店数.Left
                            ' If a header entry had a flag other than 1, its labels keep their
                            ' designer Left, and these columns copy that designer Left rather than
                            ' a layout value.
                            lbl本年月01買上額.Left = lbl本年買上額.Left
                            lbl前年月01来店数.Left = lbl前年来店数.Left
                            lbl前年月01買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月01.Visible = True                              '実績月領域
                            ' The month caption and its four figures are revealed in the same
                            ' step, so a month entry with flag 1 always shows all five labels.
                            lbl本年月01来店数.Visible = True                    '実績領域
                            lbl本年月01買上額.Visible = True
                            lbl前年月01来店数.Visible = True
                            lbl前年月01買上額.Visible = True

                            '背景色
                            lbl本年月01来店数.BackColor = gColﾃﾞｰﾀ背景色
                            ' Odd-numbered months (01, 03, 05, 07, 09, 11) fill their figures with
                            ' gColﾃﾞｰﾀ背景色, and even-numbered months use gCol奇数行背景色. The bands
                            ' therefore alternate by month number, not by on-screen order, and
                            ' stay fixed even when a month row is skipped.
                            lbl本年月01買上額.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月01来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月01買上額.BackColor = gColﾃﾞｰﾀ背景色


                        End If

                    ' Month 02 and the months after it repeat the month 01 steps exactly, changing
                    ' only the label set and, for even months, the band colour. An edit to one
                    ' month's layout has to be repeated in all twelve cases to keep the rows
                    ' consistent.
                    Case mFrmMT1005.C_月02
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月02.Top = .mintPosY                             '実績月领域
                            lbl月02.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月02来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月02買上額.Top = .mintPosY
                            lbl前年月02来店数.Top = .mintPosY
                            lbl前年月02買上額.Top = .mintPosY

                            '位置設定
                            lbl月02.Left = .mintPosX
                            lbl本年月02来店数.Left = lbl本年来店数.Left
                            lbl本年月02買上額.Left = lbl本年買上額.Left
                            lbl前年月02来店数.Left = lbl前年来店数.Left
                            lbl前年月02買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月02.Visible = True                              '実績月領域
                            lbl本年月02来店数.Visible = True                    '実績領域
                            lbl本年月02買上額.Visible = True
                            lbl前年月02来店数.Visible = True
                            lbl前年月02買上額.Visible = True

                            '背景色
                            lbl本年月02来店数.BackColor = gCol奇数行背景色
                            ' Month 02 is even, so its four figures take gCol奇数行背景色, the second
                            ' colour of the alternation.
                            lbl本年月02買上額.BackColor = gCol奇数行背景色
                            lbl前年月02来店数.BackColor = gCol奇数行背景色
                            lbl前年月02買上額.BackColor = gCol奇数行背景色

                        End If

                    ' Month 03 returns to gColﾃﾞｰﾀ背景色 for its figures, continuing the alternation
                    ' started by months 01 and 02.
                    Case mFrmMT1005.C_月03
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月03.Top = .mintPosY                             '実績月领域
                            lbl月03.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月03来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月03買上額.Top = .mintPosY
                            lbl前年月03来店数.Top = .mintPosY
                            lbl前年月03買上額.Top = .mintPosY

                            '位置設定
                            lbl月03.Left = .mintPosX
                            lbl本年月03来店数.Left = lbl本年来店数.Left
                            lbl本年月03買上額.Left = lbl本年買上額.Left
                            lbl前年月03来店数.Left = lbl前年来店数.Left
                            lbl前年月03買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月03.Visible = True                              '実績月領域
                            lbl本年月03来店数.Visible = True                    '実績領域
                            lbl本年月03買上額.Visible = True
                            lbl前年月03来店数.Visible = True
                            lbl前年月03買上額.Visible = True

                            '背景色
                            lbl本年月03来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl本年月03買上額.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月03来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月03買上額.BackColor = gColﾃﾞｰﾀ背景色

                        End If
                    ' Month 04 is even, so its figures below use gCol奇数行背景色 like months 02 and 06.
                    Case mFrmMT1005.C_月04
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月04.Top = .mintPosY                             '実績月领域
                            lbl月04.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月04来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月04買上額.Top = .mintPosY
                            lbl前年月04来店数.Top = .mintPosY
                            lbl前年月04買上額.Top = .mintPosY

                            '位置設定
                            lbl月04.Left = .mintPosX
                            lbl本年月04来店数.Left = lbl本年来店数.Left
                            lbl本年月04買上額.Left = lbl本年買上額.Left
                            lbl前年月04来店数.Left = lbl前年来店数.Left
                            lbl前年月04買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月04.Visible = True                              '実績月領域
                            lbl本年月04来店数.Visible = True                    '実績領域
                            lbl本年月04買上額.Visible = True
                            lbl前年月04来店数.Visible = True
                            lbl前年月04買上額.Visible = True

                            '背景色
                            lbl本年月04来店数.BackColor = gCol奇数行背景色
                            lbl本年月04買上額.BackColor = gCol奇数行背景色
                            lbl前年月04来店数.BackColor = gCol奇数行背景色
                            lbl前年月04買上額.BackColor = gCol奇数行背景色

                        End If
                    Case mFrmMT1005.C_月05
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月05.Top = .mintPosY                             '実績月领域
                            lbl月05.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月05来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月05買上額.Top = .mintPosY
                            lbl前年月05来店数.Top = .mintPosY
                            lbl前年月05買上額.Top = .mintPosY

                            '位置設定
                            lbl月05.Left = .mintPosX
                            lbl本年月05来店数.Left = lbl本年来店数.Left
                            lbl本年月05買上額.Left = lbl本年買上額.Left
                            lbl前年月05来店数.Left = lbl前年来店数.Left
                            lbl前年月05買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月05.Visible = True                              '実績月領域
                            lbl本年月05来店数.Visible = True                    '実績領域
                            lbl本年月05買上額.Visible = True
                            lbl前年月05来店数.Visible = True
                            lbl前年月05買上額.Visible = True

                            '背景色
                            lbl本年月05来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl本年月05買上額.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月05来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月05買上額.BackColor = gColﾃﾞｰﾀ背景色

                        End If
                    ' Here mintPosX moves only lbl月06. Shifting a month entry sideways in the
                    ' table separates the month caption from its figures instead of moving the
                    ' whole row.
                    Case mFrmMT1005.C_月06
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月06.Top = .mintPosY                             '実績月领域
                            lbl月06.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月06来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月06買上額.Top = .mintPosY
                            lbl前年月06来店数.Top = .mintPosY
                            lbl前年月06買上額.Top = .mintPosY

                            '位置設定
                            lbl月06.Left = .mintPosX
                            lbl本年月06来店数.Left = lbl本年来店数.Left
                            lbl本年月06買上額.Left = lbl本年買上額.Left
                            lbl前年月06来店数.Left = lbl前年来店数.Left
                            lbl前年月06買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月06.Visible = True                              '実績月領域
                            lbl本年月06来店数.Visible = True                    '実績領域
                            lbl本年月06買上額.Visible = True
                            lbl前年月06来店数.Visible = True
                            lbl前年月06買上額.Visible = True

                            '背景色
                            lbl本年月06来店数.BackColor = gCol奇数行背景色
                            lbl本年月06買上額.BackColor = gCol奇数行背景色
                            lbl前年月06来店数.BackColor = gCol奇数行背景色
                            lbl前年月06買上額.BackColor = gCol奇数行背景色

                        End If
                    Case mFrmMT1005.C_月07
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月07.Top = .mintPosY                             '実績月领域
                            lbl月07.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            ' Month rows do no Top arithmetic of their own. Rows stay apart only
                            ' if each month entry in the table has a distinct mintPosY at least
                            ' one label height from its neighbours.
                            lbl本年月07来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月07買上額.Top = .mintPosY
                            lbl前年月07来店数.Top = .mintPosY
                            lbl前年月07買上額.Top = .mintPosY

                            '位置設定
                            lbl月07.Left = .mintPosX
                            lbl本年月07来店数.Left = lbl本年来店数.Left
                            lbl本年月07買上額.Left = lbl本年買上額.Left
                            lbl前年月07来店数.Left = lbl前年来店数.Left
                            lbl前年月07買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月07.Visible = True                              '実績月領域
                            lbl本年月07来店数.Visible = True                    '実績領域
                            lbl本年月07買上額.Visible = True
                            lbl前年月07来店数.Visible = True
                            lbl前年月07買上額.Visible = True

                            '背景色
                            lbl本年月07来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl本年月07買上額.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月07来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月07買上額.BackColor = gColﾃﾞｰﾀ背景色

                        End If
                    Case mFrmMT1005.C_月08
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月08.Top = .mintPosY                             '実績月领域
                            lbl月08.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月08来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月08買上額.Top = .mintPosY
                            lbl前年月08来店数.Top = .mintPosY
                            lbl前年月08買上額.Top = .mintPosY

                            '位置設定
                            lbl月08.Left = .mintPosX
                            lbl本年月08来店数.Left = lbl本年来店数.Left
                            lbl本年月08買上額.Left = lbl本年買上額.Left
                            lbl前年月08来店数.Left = lbl前年来店数.Left
                            lbl前年月08買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月08.Visible = True                              '実績月領域
                            lbl本年月08来店数.Visible = True                    '実績領域
                            lbl本年月08買上額.Visible = True
                            lbl前年月08来店数.Visible = True
                            lbl前年月08買上額.Visible = True

                            '背景色
                            lbl本年月08来店数.BackColor = gCol奇数行背景色
                            lbl本年月08買上額.BackColor = gCol奇数行背景色
                            lbl前年月08来店数.BackColor = gCol奇数行背景色
                            lbl前年月08買上額.BackColor = gCol奇数行背景色

                        End If
                    Case mFrmMT1005.C_月09
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月09.Top = .mintPosY                             '実績月领域
                            lbl月09.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月09来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月09買上額.Top = .mintPosY
                            lbl前年月09来店数.Top = .mintPosY
                            lbl前年月09買上額.Top = .mintPosY

                            '位置設定
                            lbl月09.Left = .mintPosX
                            lbl本年月09来店数.Left = lbl本年来店数.Left
                            lbl本年月09買上額.Left = lbl本年買上額.Left
                            lbl前年月09来店数.Left = lbl前年来店数.Left
                            lbl前年月09買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月09.Visible = True                              '実績月領域
                            lbl本年月09来店数.Visible = True                    '実績領域
                            lbl本年月09買上額.Visible = True
                            lbl前年月09来店数.Visible = True
                            lbl前年月09買上額.Visible = True

                            '背景色
                            lbl本年月09来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl本年月09買上額.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月09来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月09買上額.BackColor = gColﾃﾞｰﾀ背景色

                        End If
                    ' Month 10 follows the same pattern; being even, it takes gCol奇数行背景色 for its
                    ' figures.
                    Case mFrmMT1005.C_月10
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月10.Top = .mintPosY                             '実績月领域
                            lbl月10.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月10来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月10買上額.Top = .mintPosY
                            lbl前年月10来店数.Top = .mintPosY
                            lbl前年月10買上額.Top = .mintPosY

                            '位置設定
                            lbl月10.Left = .mintPosX
                            lbl本年月10来店数.Left = lbl本年来店数.Left
                            lbl本年月10買上額.Left = lbl本年買上額.Left
                            lbl前年月10来店数.Left = lbl前年来店数.Left
                            lbl前年月10買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月10.Visible = True                              '実績月領域
                            lbl本年月10来店数.Visible = True                    '実績領域
                            lbl本年月10買上額.Visible = True
                            lbl前年月10来店数.Visible = True
                            lbl前年月10買上額.Visible = True

                            '背景色
                            lbl本年月10来店数.BackColor = gCol奇数行背景色
                            lbl本年月10買上額.BackColor = gCol奇数行背景色
                            lbl前年月10来店数.BackColor = gCol奇数行背景色
                            lbl前年月10買上額.BackColor = gCol奇数行背景色

                        End If
                    Case mFrmMT1005.C_月11
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月11.Top = .mintPosY                             '実績月领域
                            lbl月11.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月11来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月11買上額.Top = .mintPosY
                            lbl前年月11来店数.Top = .mintPosY
                            lbl前年月11買上額.Top = .mintPosY

                            '位置設定
                            lbl月11.Left = .mintPosX
                            lbl本年月11来店数.Left = lbl本年来店数.Left
                            lbl本年月11買上額.Left = lbl本年買上額.Left
                            lbl前年月11来店数.Left = lbl前年来店数.Left
                            lbl前年月11買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月11.Visible = True                              '実績月領域
                            lbl本年月11来店数.Visible = True                    '実績領域
                            lbl本年月11買上額.Visible = True
                            lbl前年月11来店数.Visible = True
                            lbl前年月11買上額.Visible = True

                            '背景色
                            lbl本年月11来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl本年月11買上額.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月11来店数.BackColor = gColﾃﾞｰﾀ背景色
                            lbl前年月11買上額.BackColor = gColﾃﾞｰﾀ背景色

                        End If
                    ' Month 12 ends the run of month cases; being even-numbered, its figures take
                    ' gCol奇数行背景色.
                    Case mFrmMT1005.C_月12
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl月12.Top = .mintPosY                             '実績月领域
                            lbl月12.BackColor = gColﾗﾍﾞﾙ背景色                 '实绩月的背景色
                            lbl本年月12来店数.Top = .mintPosY                        '实绩的数据
                            lbl本年月12買上額.Top = .mintPosY
                            lbl前年月12来店数.Top = .mintPosY
                            lbl前年月12買上額.Top = .mintPosY

                            '位置設定
                            lbl月12.Left = .mintPosX
                            lbl本年月12来店数.Left = lbl本年来店数.Left
                            lbl本年月12買上額.Left = lbl本年買上額.Left
                            lbl前年月12来店数.Left = lbl前年来店数.Left
                            lbl前年月12買上額.Left = lbl前年買上額.Left

                            '表示
                            lbl月12.Visible = True                              '実績月領域
                            lbl本年月12来店数.Visible = True                    '実績領域
                            lbl本年月12買上額.Visible = True
                            lbl前年月12来店数.Visible = True
                            lbl前年月12買上額.Visible = True

                            '背景色
                            lbl本年月12来店数.BackColor = gCol奇数行背景色
                            lbl本年月12買上額.BackColor = gCol奇数行背景色
                            lbl前年月12来店数.BackColor = gCol奇数行背景色
                            lbl前年月12買上額.BackColor = gCol奇数行背景色

                        End If
                    ' From here on, each entry drives a caption and a value label on a single line
                    ' rather than a stacked block. Both labels share mintPosY, and each pair is
                    ' placed only from its own entry.
                    Case mFrmMT1005.C_当月買上額
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl当月買上額.Top = .mintPosY
                            lbl当月買上額.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl当月買上額Value.Top = .mintPosY
                            '位置設定
                            lbl当月買上額.Left = .mintPosX
                            ' The value's Left is mintPosX plus the caption's current Width plus
                            ' C_Gap_X. With mintPosX 20, a caption 120 wide and a gap of 6, the
                            ' value starts at 146, so widening the caption in the designer pushes
                            ' the value right.
                            lbl当月買上額Value.Left = .mintPosX + lbl当月買上額.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl当月買上額.Visible = True
                            ' Unlike the month rows, the value label of each pair always takes
                            ' gColﾃﾞｰﾀ背景色, with no alternation, and the caption always takes the
                            ' label colour.
                            lbl当月買上額Value.Visible = True
                            '背景色
                            lbl当月買上額Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If

                    ' This pair uses the same layout as the current-month amount but reads its own
                    ' entry. The two lines stack cleanly only if their mintPosY values differ by
                    ' at least a label height.
                    Case mFrmMT1005.C_当月点数
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl当月点数.Top = .mintPosY
                            lbl当月点数.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl当月点数Value.Top = .mintPosY
                            '位置設定
                            lbl当月点数.Left = .mintPosX
                            lbl当月点数Value.Left = .mintPosX + lbl当月点数.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl当月点数.Visible = True
                            lbl当月点数Value.Visible = True
                            '背景色
                            lbl当月点数Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' Placement of this pair depends only on this entry and on the caption's
                    ' Width, never on where the current-month pairs above were placed.
                    Case mFrmMT1005.C_当期買上額
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl当期買上額.Top = .mintPosY
                            lbl当期買上額.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl当期買上額Value.Top = .mintPosY
                            '位置設定
                            lbl当期買上額.Left = .mintPosX
                            lbl当期買上額Value.Left = .mintPosX + lbl当期買上額.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl当期買上額.Visible = True
                            lbl当期買上額Value.Visible = True
                            '背景色
                            lbl当期買上額Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' When this entry's flag is not 1, both labels keep their designer position
                    ' and colour, and nothing else in the routine compensates for the gap they
                    ' leave.
                    Case mFrmMT1005.C_当期点数
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl当期点数.Top = .mintPosY
                            lbl当期点数.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl当期点数Value.Top = .mintPosY
                            '位置設定
                            lbl当期点数.Left = .mintPosX
                            lbl当期点数Value.Left = .mintPosX + lbl当期点数.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl当期点数.Visible = True
                            lbl当期点数Value.Visible = True
                            '背景色
                            lbl当期点数Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' Nothing in the routine sets the Width of any value label, so how much of a
                    ' long value shows depends on the size the label already has.
                    Case mFrmMT1005.C_累計買上額
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl累計買上額.Top = .mintPosY
                            lbl累計買上額.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl累計買上額Value.Top = .mintPosY
                            '位置設定
                            lbl累計買上額.Left = .mintPosX
                            lbl累計買上額Value.Left = .mintPosX + lbl累計買上額.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl累計買上額.Visible = True
                            lbl累計買上額Value.Visible = True
                            '背景色
                            lbl累計買上額Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' The caption sets its Left to mintPosX directly, while the value is offset by
                    ' the caption's Width, so only the caption lines up with other entries sharing
                    ' the same X.
                    Case mFrmMT1005.C_累計点数
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl累計点数.Top = .mintPosY
                            lbl累計点数.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl累計点数Value.Top = .mintPosY
                            '位置設定
                            lbl累計点数.Left = .mintPosX
                            lbl累計点数Value.Left = .mintPosX + lbl累計点数.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl累計点数.Visible = True
                            lbl累計点数Value.Visible = True
                            '背景色
                            lbl累計点数Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If

                    ' This entry moves a single label with no value partner and sets no colour, so
                    ' it keeps whatever BackColor the designer gave it.
                    Case mFrmMT1005.C_最終日Data
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl最終日データ.Top = .mintPosY
                            ' Only this one label is positioned; any labels that visually belong
                            ' under it are driven by their own entries further down the table.
                            lbl最終日データ.Left = .mintPosX
                            '表示
                            lbl最終日データ.Visible = True
                        End If
                    ' The last-purchase date pair uses the same caption-then-value arithmetic as
                    ' the figure pairs above it.
                    Case mFrmMT1005.C_最終買上日
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl最終買上日.Top = .mintPosY
                            lbl最終買上日.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl最終買上日Value.Top = .mintPosY
                            '位置設定
                            lbl最終買上日.Left = .mintPosX
                            ' With mintPosX 300, a caption 90 wide and a gap of 4, the date value
                            ' begins at Left 394.
                            lbl最終買上日Value.Left = .mintPosX + lbl最終買上日.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl最終買上日.Visible = True
                            lbl最終買上日Value.Visible = True
                            '背景色
                            lbl最終買上日Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' The last-purchase amount pair is placed independently of the date pair; the
                    ' two sit one above the other only if the table gives them suitable Y values.
                    Case mFrmMT1005.C_最終買上額
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl最終買上額.Top = .mintPosY
                            lbl最終買上額.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl最終買上額Value.Top = .mintPosY
                            '位置設定
                            lbl最終買上額.Left = .mintPosX
                            lbl最終買上額Value.Left = .mintPosX + lbl最終買上額.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl最終買上額.Visible = True
                            lbl最終買上額Value.Visible = True
                            '背景色
                            lbl最終買上額Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' As with C_最終日Data, this single label is only moved and shown, and its colour
                    ' is left untouched.
                    Case mFrmMT1005.C_売掛情報
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl売掛情報.Top = .mintPosY
                            lbl売掛情報.Left = .mintPosX
                            '表示
                            lbl売掛情報.Visible = True
                        End If
                    ' The balance pair follows the caption-and-value pattern, with the caption in
                    ' the label colour and the value in the data colour.
                    Case mFrmMT1005.C_売掛残高
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl売掛残高.Top = .mintPosY
                            lbl売掛残高.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl売掛残高Value.Top = .mintPosY
                            '位置設定
                            lbl売掛残高.Left = .mintPosX
                            lbl売掛残高Value.Left = .mintPosX + lbl売掛残高.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl売掛残高.Visible = True
                            lbl売掛残高Value.Visible = True
                            '背景色
                            lbl売掛残高Value.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' Each of the three point pairs is a separate entry, and nothing aligns them
                    ' to each other except the X and Y values stored in the table.
                    Case mFrmMT1005.C_過去Point
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl過去ポイント.Top = .mintPosY
                            lbl過去ポイント.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl過去ポイントValue.Top = .mintPosY
                            '位置設定
                            lbl過去ポイント.Left = .mintPosX
                            lbl過去ポイントValue.Left = .mintPosX + lbl過去ポイント.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl過去ポイント.Visible = True
                            lbl過去ポイントValue.Visible = True
                            '背景色
                            lbl過去ポイントValue.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' This pair reuses the same arithmetic, so its value label moves right
                    ' whenever its caption is made wider.
                    Case mFrmMT1005.C_現在Point
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl現在ポイント.Top = .mintPosY
                            lbl現在ポイント.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl現在ポイントValue.Top = .mintPosY
                            '位置設定
                            lbl現在ポイント.Left = .mintPosX
                            lbl現在ポイントValue.Left = .mintPosX + lbl現在ポイント.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl現在ポイント.Visible = True
                            lbl現在ポイントValue.Visible = True
                            '背景色
                            lbl現在ポイントValue.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                    ' Like the other pairs, this one is placed only when its flag is exactly 1;
                    ' any other flag value leaves both labels as the designer set them.
                    Case mFrmMT1005.C_累計Point
                        If .mintFlag = 1 Then
                            '位置設定
                            lbl累計ポイント.Top = .mintPosY
                            lbl累計ポイント.BackColor = gColﾗﾍﾞﾙ背景色
                            lbl累計ポイントValue.Top = .mintPosY
                            '位置設定
                            lbl累計ポイント.Left = .mintPosX
                            ' The value's Left is computed from the caption's Width at this
                            ' moment. If the caption resizes after this routine, for example
                            ' through AutoSize when its Text changes, the value is not shifted
                            ' until the routine runs again.
                            lbl累計ポイントValue.Left = .mintPosX + lbl累計ポイント.Width + mFrmMT1005.C_Gap_X
                            '表示
                            lbl累計ポイント.Visible = True
                            lbl累計ポイントValue.Visible = True
                            '背景色
                            lbl累計ポイントValue.BackColor = gColﾃﾞｰﾀ背景色
                        End If
                End Select
            End With
        Next i
    End Sub
#End Region

End Class
