' Fills the customer results screen with monthly visit counts and purchase amounts for the last
' twelve months and the same months a year earlier, along with month, year and lifetime totals,
' last-purchase figures, receivable balance and points. sub実績初期化 uses gobj日付管理 to work out the
' twelve current and prior-year month ranges, stores them in 実績日付, writes the month headings and
' zeroes every value label. sub実績取得 reads those ranges, so it depends on sub実績初期化 having run
' first. Each figure comes from one round trip: reset the parameters (usually through
' sub集計合計_共通項目作成), override the date range, show the summary form as a minimized dialog, then read
' row 0 of gudtOutTable_1 only when gintRowCo is above zero. CntFP86 shows a progress bar and
' message while this runs.
Imports MT1005.ModMT1005_Main
Imports clsCommDB.ModCommDB
Imports cls共通処理.ModFunction
Imports MT1005.Frm集計合計.ModParaSUM
Imports System.Windows.Forms
Imports System.Data.OracleClient

Partial Public Class FrmMT1005_実績
	Inherits System.Windows.Forms.Form

#Region "メソッド(非公開)"

	''' <summary>
	'''   処理名 : 実績初期化
	'''   機能   : 各項目を初期化します。
	'''   備考   : 
	''' </summary>
	''' <remarks></remarks>
	Private Sub sub実績初期化()
		Dim w_IntDate As Integer
		Dim w_dateEnd As Date
		Dim intMonth As Integer

		With gobj日付管理
			' The calendar rules are set before any range is computed, because every Fnc call
			' below relies on them.
			.mint週開始 = gintIni週開始曜日					'//開始曜日:IniFileより取得
			.mint期首 = gint期首								'//期首（３月決算の場合：３）
			.mint締日 = gint締日								'//締め日(末締めの場合：99、２０日締めの場合：20）

			' Setting start and end to the same day and calling both Fnc methods is how ranges are
			' looked up: the object fills mintStart/End月日付 and mintStart/End年日付 for the month and
			' year containing that day.
			.mintStartDate = intDate
			.mintEndDate = intDate
			.Fnc日付範囲取得()
			.Fnc年月範囲取得()

			' The year-end integer in yyyyMMdd form gets slashes from the "0000/00/00" pattern so
			' it can convert to a Date, which becomes the anchor for all twelve months.
			w_dateEnd = Format(.mintEnd年日付, "0000/00/00")
			' The index intMonth + 12 maps -11..0 to 1..12, so 実績日付(1) is the oldest month and
			' 実績日付(12) the last one.
			For intMonth = -11 To 0
				'//本年同月間
				w_IntDate = Format(w_dateEnd.AddMonths(intMonth), "yyyyMMdd")
				' Only the month that w_IntDate falls in matters here. AddMonths clamps the day,
				' so day 31 minus one month into a 30-day month gives day 30, which stays inside
				' the intended month.
				.mintStartDate = w_IntDate
				.mintEndDate = w_IntDate
				.Fnc日付範囲取得()
				.Fnc年月範囲取得()
				実績日付(intMonth + 12).intSDate = .mintStart月日付
				実績日付(intMonth + 12).intEDate = .mintEnd月日付

				'//前年同月間
				w_IntDate = Format(w_dateEnd.AddMonths(intMonth - 12), "yyyyMMdd")
				' intMonth - 12 is the same month one year earlier, for example -11 becomes -23,
				' and its range goes into the _Z fields.
				.mintStartDate = w_IntDate
				.mintEndDate = w_IntDate
				.Fnc日付範囲取得()
				.Fnc年月範囲取得()
				実績日付(intMonth + 12).intSDate_Z = .mintStart月日付
				実績日付(intMonth + 12).intEDate_Z = .mintEnd月日付

				'//見出表示用月作成
				Select Case intMonth
					Case -11
						' Val drops the leading zero of the "MM" text, so "04" becomes 4 and the
						' heading reads "4 月".
						lbl月01.Text = Val(Format(w_dateEnd.AddMonths(-11), "MM")) & Space(1) & "月"
					Case -10
						lbl月02.Text = Val(Format(w_dateEnd.AddMonths(-10), "MM")) & Space(1) & "月"
					Case -9
						lbl月03.Text = Val(Format(w_dateEnd.AddMonths(-9), "MM")) & Space(1) & "月"
					Case -8
						lbl月04.Text = Val(Format(w_dateEnd.AddMonths(-8), "MM")) & Space(1) & "月"
					Case -7
						lbl月05.Text = Val(Format(w_dateEnd.AddMonths(-7), "MM")) & Space(1) & "月"
					Case -6
						lbl月06.Text = Val(Format(w_dateEnd.AddMonths(-6), "MM")) & Space(1) & "月"
					Case -5
						lbl月07.Text = Val(Format(w_dateEnd.AddMonths(-5), "MM")) & Space(1) & "月"
					Case -4
						lbl月08.Text = Val(Format(w_dateEnd.AddMonths(-4), "MM")) & Space(1) & "月"
					Case -3
						lbl月09.Text = Val(Format(w_dateEnd.AddMonths(-3), "MM")) & Space(1) & "月"
					Case -2
						lbl月10.Text = Val(Format(w_dateEnd.AddMonths(-2), "MM")) & Space(1) & "月"
					Case -1
						lbl月11.Text = Val(Format(w_dateEnd.AddMonths(-1), "MM")) & Space(1) & "月"
					Case 0
						lbl月12.Text = Val(Format(w_dateEnd.AddMonths(0), "MM")) & Space(1) & "月"
				End Select

			Next
		End With

		'//各項目値
		'//１月目
		lbl本年月01来店数.Text = "0"
		' Every value label starts at "0" because sub実績取得 writes a label only when its query
		' returns rows, so months with no sales keep this zero.
		lbl本年月01買上額.Text = "0"
		lbl前年月01来店数.Text = "0"
		lbl前年月01買上額.Text = "0"
		'//２月目
		lbl本年月02来店数.Text = "0"
		lbl本年月02買上額.Text = "0"
		lbl前年月02来店数.Text = "0"
		lbl前年月02買上額.Text = "0"
		'//３月目
		lbl本年月03来店数.Text = "0"
		lbl本年月03買上額.Text = "0"
		lbl前年月03来店数.Text = "0"
		lbl前年月03買上額.Text = "0"
		'//４月目
		lbl本年月04来店数.Text = "0"
		lbl本年月04買上額.Text = "0"
		lbl前年月04来店数.Text = "0"
		lbl前年月04買上額.Text = "0"
		'//５月目
		lbl本年月05来店数.Text = "0"
		lbl本年月05買上額.Text = "0"
		lbl前年月05来店数.Text = "0"
		lbl前年月05買上額.Text = "0"
		'//６月目
		lbl本年月06来店数.Text = "0"
		lbl本年月06買上額.Text = "0"
		lbl前年月06来店数.Text = "0"
		lbl前年月06買上額.Text = "0"
		'//７月目
		lbl本年月07来店数.Text = "0"
		lbl本年月07買上額.Text = "0"
		lbl前年月07来店数.Text = "0"
		lbl前年月07買上額.Text = "0"
		'//８月目
		lbl本年月08来店数.Text = "0"
		lbl本年月08買上額.Text = "0"
		lbl前年月08来店数.Text = "0"
		lbl前年月08買上額.Text = "0"
		'//９月目
		lbl本年月09来店数.Text = "0"
		lbl本年月09買上額.Text = "0"
		lbl前年月09来店数.Text = "0"
		lbl前年月09買上額.Text = "0"
		'//10月目
		lbl本年月10来店数.Text = "0"
		lbl本年月10買上額.Text = "0"
		lbl前年月10来店数.Text = "0"
		lbl前年月10買上額.Text = "0"
		'//11月目
		lbl本年月11来店数.Text = "0"
		lbl本年月11買上額.Text = "0"
		lbl前年月11来店数.Text = "0"
		lbl前年月11買上額.Text = "0"
		'//12月目
		lbl本年月12来店数.Text = "0"
		lbl本年月12買上額.Text = "0"
		lbl前年月12来店数.Text = "0"
		lbl前年月12買上額.Text = "0"

		'//返品額 / 点数
		lbl当月買上額Value.Text = "0"
		lbl当月点数Value.Text = "0"
		'//本年累計 / 点数
		lbl当期買上額Value.Text = "0"
		lbl当期点数Value.Text = "0"
		'//累計額
		lbl累計買上額Value.Text = "0"
		lbl累計点数Value.Text = "0"
		'//最終買上日
		lbl最終買上日Value.Text = "0"
		lbl最終買上額Value.Text = "0"
		'//掛売残高
		lbl売掛残高Value.Text = "0"
		'ポイント情報
		lbl過去ポイントValue.Text = "0"
		lbl現在ポイントValue.Text = "0"
		lbl累計ポイントValue.Text = "0"

	End Sub


	''' <summary>
	'''   処理名 : 実績取得
	'''   機能   : 売上情報を取得する。
	'''   備考   : 
	''' </summary>
	''' <remarks></remarks>
	Private Sub sub実績取得()
		Dim w_URI_KSUU As Decimal
		Dim w_URI_KEI As Decimal
		Dim intMonth As Integer


		' Progress runs in steps: element 1 climbs from 1 to 20, which matches the 20 stored in
		' element 0; cntsubFP_Disp(6) redraws the bar and cntsubFP_Disp(5) shows the message text.
		CntFP86.mcntFPintPbar(0) = 20
		CntFP86.mcntFPintPbar(1) = 1
		CntFP86.cntsubFP_Disp(6)

		'リモート・データベース
		'仮想処理　開始プロシージャー
		With gobjCommDB
			' The message is shown only when FncGET_MSG reports success; otherwise the display
			' keeps whatever text it already had.
			If .FncGET_MSG(37, 37) = True Then
				CntFP86.mcntFPstrMsg = .mstrMsg_1 'メッセージの表示
			End If
		End With
		CntFP86.cntsubFP_Disp(5)

		'//集計合計表現
		With gFrm集計合計

			'// 年間を取得
			For intMonth = 1 To 12

				' Months 1 to 12 move the bar to positions 2 to 13, leaving 14 to 20 for the later
				' queries.
				CntFP86.mcntFPintPbar(1) = intMonth + 1
				CntFP86.cntsubFP_Disp(6)

				'// 当年
				Call sub集計合計_共通項目作成()
				.gPara基本(1).lngFrom = 実績日付(intMonth).intSDate
				.gPara基本(1).lngTo = 実績日付(intMonth).intEDate
				' ShowDialog blocks until the summary form closes; its row count and first row are
				' read only after that.
				.ShowDialog()
				If .gintRowCo > 0 Then
					'// 来店数/買上額　作成

					w_URI_KSUU = .gudtOutTable_1.Rows(0).Item("URI_KSUU")
					' The purchase amount includes tax: TOT1_URKEI + TOT1_OTAX + TOT1_ITAX. For
					' example, 1000 + 80 + 0 gives 1080, shown as "1,080". Each column must hold a
					' value, because CDec raises InvalidCastException on DBNull.
					w_URI_KEI = CDec(.gudtOutTable_1.Rows(0).Item("TOT1_URKEI")) + _
								CDec(.gudtOutTable_1.Rows(0).Item("TOT1_OTAX")) + _
								CDec(.gudtOutTable_1.Rows(0).Item("TOT1_ITAX"))

					' intMonth 1 is the oldest month, matching lbl月01, and 12 is the newest.
					Select Case intMonth
						Case 1
							lbl本年月01来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月01買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 2
							lbl本年月02来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月02買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 3
							lbl本年月03来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月03買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 4
							lbl本年月04来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月04買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 5
							lbl本年月05来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月05買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 6
							lbl本年月06来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月06買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 7
							lbl本年月07来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月07買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 8
							lbl本年月08来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月08買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 9
							lbl本年月09来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月09買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 10
							lbl本年月10来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月10買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 11
							lbl本年月11来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月11買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 12
							lbl本年月12来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl本年月12買上額.Text = Format(w_URI_KEI, "#,##0")
					End Select

				End If

				'// 前年
				Call sub集計合計_共通項目作成()

				' The second query for each month reuses the same steps with the prior-year range
				' stored by sub実績初期化.
				.gPara基本(1).lngFrom = 実績日付(intMonth).intSDate_Z
				.gPara基本(1).lngTo = 実績日付(intMonth).intEDate_Z
				.ShowDialog()
				If .gintRowCo > 0 Then
					'// 来店数/買上額　作成

					w_URI_KSUU = .gudtOutTable_1.Rows(0).Item("URI_KSUU")
					w_URI_KEI = CDec(.gudtOutTable_1.Rows(0).Item("TOT1_URKEI")) + _
									CDec(.gudtOutTable_1.Rows(0).Item("TOT1_OTAX")) + _
									CDec(.gudtOutTable_1.Rows(0).Item("TOT1_ITAX"))

					Select Case intMonth
						Case 1
							lbl前年月01来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月01買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 2
							lbl前年月02来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月02買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 3
							lbl前年月03来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月03買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 4
							lbl前年月04来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月04買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 5
							lbl前年月05来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月05買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 6
							lbl前年月06来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月06買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 7
							lbl前年月07来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月07買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 8
							lbl前年月08来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月08買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 9
							lbl前年月09来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月09買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 10
							lbl前年月10来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月10買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 11
							lbl前年月11来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月11買上額.Text = Format(w_URI_KEI, "#,##0")
						Case 12
							lbl前年月12来店数.Text = Format(w_URI_KSUU, "#,##0")
							lbl前年月12買上額.Text = Format(w_URI_KEI, "#,##0")
					End Select

				End If

			Next intMonth

		End With

		CntFP86.mcntFPintPbar(1) = 14
		CntFP86.cntsubFP_Disp(6)

		'//--------------------------------------
		'//返品額 / 点数	(当月分を取得）
		'//--------------------------------------
		With gobj日付管理
			' The date object has to be pointed back at today, because after the loop it still
			' holds the last prior-year date it computed.
			.mintStartDate = intDate						'当日
			.mintEndDate = intDate
			.Fnc日付範囲取得()								'期間取得
			.Fnc年月範囲取得()								'期間取得

			Call sub集計合計_共通項目作成()
			' This query covers the whole month containing today.
			gFrm集計合計.gPara基本(1).lngFrom = .mintStart月日付
			gFrm集計合計.gPara基本(1).lngTo = .mintEnd月日付
			gFrm集計合計.ShowDialog()

			'// 返品データ取得
			If gFrm集計合計.gintRowCo > 0 Then
				'// 返品額 / 点数　作成

				'// 税込売上額
				w_URI_KEI = CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_URKEI")) + _
							CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_OTAX")) + _
							CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_ITAX"))
				lbl当月買上額Value.Text = Format(w_URI_KEI, "#,##0")
				' The item count TOT1_KOSU is shown as is, while the amount above adds tax.
				lbl当月点数Value.Text = Format(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_KOSU"), "#,##0")

			End If
		End With

		CntFP86.mcntFPintPbar(1) = 15
		CntFP86.cntsubFP_Disp(6)

		'//----------------------------------
		'//　本年累計 / 点数	(今年の累計を取得）
		'//----------------------------------
		With gobj日付管理
			.mintStartDate = intDate						'当日
			.mintEndDate = intDate
			.Fnc日付範囲取得()								'期間取得
			.Fnc年月範囲取得()								'期間取得

			Call sub集計合計_共通項目作成()
			' This query uses the year range that gobj日付管理 computes for today, not a month range.
			gFrm集計合計.gPara基本(1).lngFrom = .mintStart年日付
			gFrm集計合計.gPara基本(1).lngTo = .mintEnd年日付
			gFrm集計合計.ShowDialog()

			'// 返品データ取得
			If gFrm集計合計.gintRowCo > 0 Then
				'// 返品額 / 点数　作成

				'// 税込売上額
				w_URI_KEI = CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_URKEI")) + _
							CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_OTAX")) + _
							CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_ITAX"))
				lbl当期買上額Value.Text = Format(w_URI_KEI, "#,##0")
				lbl当期点数Value.Text = Format(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_KOSU"), "#,##0")

			End If
		End With

		CntFP86.mcntFPintPbar(1) = 16
		CntFP86.cntsubFP_Disp(6)

		'//----------------------------------
		'//累計額
		'//----------------------------------
		Call sub集計合計_共通項目作成()
		' Using 0 as the lower bound takes in every record up to today, which gives lifetime
		' totals.
		gFrm集計合計.gPara基本(1).lngFrom = 0
		gFrm集計合計.gPara基本(1).lngTo = intDate
		gFrm集計合計.ShowDialog()

		'// 返品データ取得
		If gFrm集計合計.gintRowCo > 0 Then
			'// 累計額 / 点数　作成

			'// 税込売上額
			w_URI_KEI = CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_URKEI")) + _
						CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_OTAX")) + _
						CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_ITAX"))
			lbl累計買上額Value.Text = Format(w_URI_KEI, "#,##0")
			lbl累計点数Value.Text = Format(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_KOSU"), "#,##0")

		End If

		CntFP86.mcntFPintPbar(1) = 17
		CntFP86.cntsubFP_Disp(6)

		'//----------------------------------
		'//　　最終買上日
		'//----------------------------------
		lbl最終買上日Value.Text = Format(intLastDate, "0000/00/00")

		Call sub集計合計_共通項目作成()
		' A one-day range on the last purchase date gives the amount of that day's purchases.
		gFrm集計合計.gPara基本(1).lngFrom = intLastDate
		gFrm集計合計.gPara基本(1).lngTo = intLastDate
		gFrm集計合計.ShowDialog()

		'// 返品データ取得
		If gFrm集計合計.gintRowCo > 0 Then
			'// 最終買上額　作成
			'// 税込売上額
			w_URI_KEI = CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_URKEI")) + _
						CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_OTAX")) + _
						CDec(gFrm集計合計.gudtOutTable_1.Rows(0).Item("TOT1_ITAX"))
			lbl最終買上額Value.Text = Format(w_URI_KEI, "#,##0")
		End If

		CntFP86.mcntFPintPbar(1) = 18
		CntFP86.cntsubFP_Disp(6)

		'//----------------------------------
		'/// 掛売残高
		'//----------------------------------
		Call sub買掛売掛明細_共通項目作成()
		' The balance comes from a different form with its own parameter layout; see
		' sub買掛売掛明細_共通項目作成.
		gFrm買掛売掛明細.ShowDialog()
		'// 返品データ取得
		If gFrm買掛売掛明細.gintRowCo = 0 Then			 '// データがない
			' With no rows the balance is written as "0" explicitly instead of relying on the
			' value set at initialization.
			lbl売掛残高Value.Text = "0"
		Else
			lbl売掛残高Value.Text = Format(gFrm買掛売掛明細.gudtOutTable_1.Rows(0).Item("TOT1_KURI"), "#,##0")
		End If

		CntFP86.mcntFPintPbar(1) = 19
		CntFP86.cntsubFP_Disp(6)

		'//----------------------------------
		'/// ポイント関連
		'//----------------------------------
		With gFrm集計合計
			' The point query is built here directly, not through sub集計合計_共通項目作成, so none of its
			' default quantity, amount or detail flags apply.
			Call .subPara_new()							'パラメータ初期化

			.gintDataTableNo = 1							'プログラムナンバー
			.gintBaraType = 0								'伝票数
			.gblnFrmDisp = True							'明細データを作らない
			.WindowState = FormWindowState.Minimized

			.gPara基本(12).intGroup = 0						'//グループ条件
			.gPara明細(17).blnGetFlag = True				'// 過去ポイント
			.gPara明細(18).blnGetFlag = True				'// 現在ポイント
			.gPara明細(19).blnGetFlag = True				'// 累計ポイント

			.gPara基本(1).blnWhereFlag = False				'// 日付指定なし（比較のため）
			.gPara基本(1).lngFrom = 0
			.gPara基本(1).lngTo = intLastDate
			' The customer filter is the only filter switched on here, because the date filter
			' above has blnWhereFlag False.
			.gPara基本(12).blnWhereFlag = True				'//顧客コード
			.gPara基本(12).lngFrom = lngCd
			.gPara基本(12).lngTo = lngCd

			.gPara取得(16).blnGetFlag = True

			.ShowDialog()									'//明細データ取得

			'// 返品データ取得
			If gFrm集計合計.gintRowCo > 0 Then
				'// 過去P=過去P＋トレードP

				w_URI_KEI = CDec(.gudtOutTable_1.Rows(0).Item("URI_P_APOINT")) + _
							CDec(.gudtOutTable_1.Rows(0).Item("URI_P_TPOINT"))
				lbl過去ポイントValue.Text = Format(w_URI_KEI, "#,##0")

				'// 現在Pを取得
				w_URI_KEI = CDec(.gudtOutTable_1.Rows(0).Item("URI_P_KPOINT"))
				lbl現在ポイントValue.Text = Format(w_URI_KEI, "#,##0")
			End If
			' Cumulative points come from intLastPoint, not from the query, so this label is set
			' even when no rows come back.
			lbl累計ポイントValue.Text = Format(intLastPoint, "#,##0")

		End With

		CntFP86.mcntFPintPbar(1) = 20
		CntFP86.cntsubFP_Disp(6)

		'//情報クリア
		CntFP86.mcntFPstrMsg = ""
		CntFP86.cntsubFP_Disp(5)


	End Sub

#Region "共通処理"

	''' <summary>
	''' 処理名 :　掛売残高取得用共通項目
	''' 機能   :　実績画面表示の掛売残高取得用の共通項目処理
	''' 備考   :
	''' </summary>
	''' <remarks></remarks>
	Private Sub sub買掛売掛明細_共通項目作成()

		' The parameters for the receivable-balance query are set on gFrm買掛売掛明細. Its slots differ
		' from the summary form's: the store filter is gPara基本(2) instead of (3), and the customer
		' filter is (4) instead of (12).
		With gFrm買掛売掛明細

			Call .subPara_new() ' パラメータ初期化

			.gintDataTableNo = 1 ' プログラムナンバー
			.gintBaraType = 1 ' 伝票数
			.gblnFrmDisp = True ' 明細データを作らない
			.gintTanaDate = 0 ' 棚卸日付 & パラメータ50フィールドの語尾指定
			.WindowState = FormWindowState.Minimized

			' The text is an Oracle optimizer hint naming the index urtzt_idx_1, placed in hint
			' slot 5.
			.gParaヒント(5).strHinto = " /* +INDEX(urtzt_idx_1) */ " ' パラメータ55
			' A store setting of 99999 turns the store filter off; any other value limits the
			' query to that single store.
			If gintIni処理店舗 = 99999 Then
				.gPara基本(2).blnWhereFlag = False ' // 店舗を見ない
			Else
				.gPara基本(2).blnWhereFlag = True ' // 店舗を見る
				.gPara基本(2).lngFrom = gintIni処理店舗 ' // 店舗コード
				.gPara基本(2).lngTo = gintIni処理店舗
			End If
			' The balance is read for today alone, from intDate to intDate.
			.gPara基本(1).blnWhereFlag = True
			.gPara基本(1).lngFrom = intDate
			.gPara基本(1).lngTo = intDate
			.gPara基本(4).blnWhereFlag = True
			.gPara基本(4).lngFrom = lngCd ' // 顧客コード
			.gPara基本(4).lngTo = lngCd
			.gPara基本(4).intGroup = 0 '// グループ条件

			' Slots 11 and 12 are both requested with intTotal41 = 1, and slot 41 supplies the
			' TOT1_KURI balance that the caller reads.
			.gPara取得(11).blnGetFlag = True '// 売掛期首
			.gPara取得(11).intTotal41 = 1 ' tot1 = tot1
			.gPara取得(12).blnGetFlag = True '// 売掛期首
			.gPara取得(12).intTotal41 = 1 ' tot1 = tot1
			.gPara取得(41).blnGetFlag = True '// 売掛残高

			.gPara明細(1).blnGetFlag = True '// 月日

		End With

	End Sub


	''' <summary>
	''' 処理名 : 実績表示共通処理
	''' 機能   : 実績画面表示の当日実績取得に必要な共通項目処理を行う。
	''' 引数   :
	''' 戻値   :
	''' 備考   :
	''' </summary>
	''' <remarks></remarks>
	Private Sub sub集計合計_共通項目作成()
		' The form's parameter arrays are reset by subPara_new, read into the module-level G
		' arrays, edited there, and then assigned back, so the form and the G arrays end up with
		' the same settings.
		With gFrm集計合計

			Call .subPara_new()								'パラメータ初期化

			gPara基本G = .gPara基本							'// グローバルへパラメータ初期化
			gPara取得G = .gPara取得
			gPara明細G = .gPara明細
			gParaSortG = .gParaソート

			.gintDataTableNo = 1							'プログラムナンバー
			.gintBaraType = 0								'伝票数
			.gblnFrmDisp = True							'明細データを作らない
			.WindowState = FormWindowState.Minimized


			gPara基本G(12).intGroup = 0						'//グループ条件
			' The date filter is switched on with a 0 to 0 range, which does not produce a usable
			' result until each caller overwrites lngFrom and lngTo on .gPara基本(1) after this
			' routine returns.
			gPara基本G(1).blnWhereFlag = True				'//日付ワンレンジ
			gPara基本G(1).lngFrom = 0
			gPara基本G(1).lngTo = 0
			gPara基本G(3).blnWhereFlag = True
			'// 処理店舗チェック
			If gintIni処理店舗 = 99999 Then

				gPara基本G(3).lngFrom = 0
				gPara基本G(3).lngTo = 99999
			Else
				gPara基本G(3).lngFrom = gintIni処理店舗
				gPara基本G(3).lngTo = gintIni処理店舗
			End If
			gPara基本G(12).blnWhereFlag = True				'//顧客コード
			gPara基本G(12).lngFrom = lngCd
			gPara基本G(12).lngTo = lngCd


			gPara取得G(1).blnGetFlag = True					'//数量
			' Quantity uses intTotal41 = 1 and sales amount uses -1; these are passed through to
			' the summary form unchanged.
			gPara取得G(1).intTotal41 = 1
			gPara取得G(2).blnGetFlag = True				'//売上額
			gPara取得G(2).intTotal41 = -1
			gPara取得G(41).blnGetFlag = True 				'// 月計

			gPara明細G(1).blnGetFlag = True
			gPara明細G(2).blnGetFlag = True
			gPara明細G(5).blnGetFlag = True
			gPara明細G(11).blnGetFlag = True				'//粗利益額
			gPara明細G(12).blnGetFlag = True				'//粗利益率


			' Assigning the arrays back last means the caller's later edits to .gPara基本(1) land in
			' the arrays the form actually uses.
			.gPara基本 = gPara基本G							'// グローバルへパラメータ初期化
			.gPara取得 = gPara取得G
			.gPara明細 = gPara明細G
			.gParaソート = gParaSortG
		End With

	End Sub

#End Region
#End Region

End Class
