' Stand-in for the DataDynamics ActiveReports report engine (a renderer, which cannot be had): a
' plain engine that loads a layout, raises the report's events and keeps its pages. Only the
' members the program uses. The layout is plain XML (sizes in points):
'   <Report PageWidth PageHeight Margin> <Section Type Name Height> <TextBox|Label|Line Name X Y W H
'   FontSize Align(Near|Center|Far) Text DataField Visible Summary(PageNumber|PageCount)/> ...
' The pages print through System.Drawing.Printing and export to PDF through PdfSharpCore.

Namespace DataDynamics.ActiveReports

    Public Enum NewPage
        None
        Before
        After
    End Enum

    ''' <summary>A control placed on a section; Text shows, DataField binds it to a field.</summary>
    Public MustInherit Class ARControl
        Public Property Name As String = ""
        Public Property Visible As Boolean = True
        Public Property Location As PointF
        Public Property Size As SizeF
        Public Property Text As String = ""
        Public Property DataField As String = ""
        Friend mFontSize As Single
        Friend mAlign As StringAlignment
    End Class

    Public Class Label
        Inherits ARControl
    End Class

    Public Class TextBox
        Inherits ARControl
        Public Property Value As Object
        Friend mSummary As String = ""
    End Class

    Public Class Line
        Inherits ARControl
    End Class

    Public Class Section
        Public Event Format(ByVal sender As Object, ByVal e As EventArgs)
        Public Property Name As String = ""
        Public ReadOnly Property Controls As New List(Of ARControl)
        Public Property BackColor As Color
        Public Property NewPage As NewPage = NewPage.None
        Public Property Height As Single

        ''' <summary>
        ''' Adds nothing in this stub, unlike ActiveReports, where it adds a bookmark for the
        ''' section to the document's bookmark list.
        ''' </summary>
        Public Sub AddBookmark(ByVal strLabel As String)
        End Sub

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class SectionCollection
        Inherits List(Of Section)
        Default Public Overloads ReadOnly Property Item(ByVal strName As String) As Section
            Get
                Return Find(Function(s) s.Name = strName)
            End Get
        End Property
    End Class

    Public Class Field
        Public Property Name As String = ""
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Inherits Dictionary(Of String, Field)
        Public Overloads Sub Add(ByVal strName As String)
            MyBase.Item(strName) = New Field With {.Name = strName}
        End Sub
    End Class

    Public Class ActiveReport
        Public Event DataInitialize(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean
        End Class

        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property Fields As New FieldCollection
        Public ReadOnly Property Document As New Document.Document
        Private msngMargin As Single

        ''' <summary>Reads the layout resource of the report's assembly into Sections.</summary>
        Public Sub LoadLayout(ByVal typReport As Type, ByVal strResource As String)
            Dim xmlDoc As New Xml.XmlDocument
            Using stm = typReport.Assembly.GetManifestResourceStream(strResource)
                xmlDoc.Load(stm)
            End Using
            Dim nodRoot = xmlDoc.DocumentElement
            Document.PageSize = New SizeF(fncNum(nodRoot, "PageWidth"), fncNum(nodRoot, "PageHeight"))
            msngMargin = fncNum(nodRoot, "Margin")
            For Each nodSec As Xml.XmlElement In nodRoot.SelectNodes("Section")
                Dim sec As Section
                Select Case nodSec.GetAttribute("Type")
                    Case "PageHeader" : sec = New PageHeader
                    Case "Detail" : sec = New Detail
                    Case Else : sec = New PageFooter
                End Select
                sec.Name = nodSec.GetAttribute("Name")
                sec.Height = fncNum(nodSec, "Height")
                For Each nodCtl As Xml.XmlElement In nodSec.SelectNodes("*")
                    Dim ctl As ARControl
                    Select Case nodCtl.Name
                        Case "TextBox" : ctl = New TextBox With {.mSummary = nodCtl.GetAttribute("Summary")}
                        Case "Label" : ctl = New Label
                        Case Else : ctl = New Line
                    End Select
                    ctl.Name = nodCtl.GetAttribute("Name")
                    ctl.Text = nodCtl.GetAttribute("Text")
                    ctl.DataField = nodCtl.GetAttribute("DataField")
                    ctl.Visible = nodCtl.GetAttribute("Visible") <> "False"
                    ctl.Location = New PointF(fncNum(nodCtl, "X"), fncNum(nodCtl, "Y"))
                    ctl.Size = New SizeF(fncNum(nodCtl, "W"), fncNum(nodCtl, "H"))
                    ctl.mFontSize = If(nodCtl.HasAttribute("FontSize"), fncNum(nodCtl, "FontSize"), 9)
                    If nodCtl.HasAttribute("Align") Then ctl.mAlign = CType([Enum].Parse(GetType(StringAlignment), nodCtl.GetAttribute("Align")), StringAlignment)
                    sec.Controls.Add(ctl)
                Next
                Sections.Add(sec)
            Next
        End Sub

        Private Shared Function fncNum(ByVal nod As Xml.XmlElement, ByVal strName As String) As Single
            If Not nod.HasAttribute(strName) Then Return 0
            Return Single.Parse(nod.GetAttribute(strName), Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' DataInitialize, then FetchData until EOF; each row binds and formats the detail and is
        ''' laid under the page header, a new page when the detail asks for one or the page is full.
        ''' </summary>
        Public Sub Run()
            Dim secHead = Sections("PageHeader"), secDetail = Sections("Detail"), secFoot = Sections("PageFooter")
            Dim pag As Document.Page = Nothing
            Dim sngY As Single
            Document.Pages.Clear()
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            Do
                Dim e As New FetchEventArgs
                RaiseEvent FetchData(Me, e)
                If e.EOF Then Exit Do
                subBind(secDetail)
                secDetail.RaiseFormat()
                If pag Is Nothing OrElse secDetail.NewPage = NewPage.Before OrElse
                   sngY + secDetail.Height > Document.PageSize.Height - msngMargin - secFoot.Height Then
                    pag = fncNewPage(secHead, secFoot)
                    sngY = msngMargin + secHead.Height
                End If
                subPlace(pag, secDetail, sngY)
                sngY += secDetail.Height
                If secDetail.NewPage = NewPage.After Then pag = Nothing
            Loop
            If Document.Pages.Count = 0 Then fncNewPage(secHead, secFoot)
            For intPage = 0 To Document.Pages.Count - 1
                For Each itm In Document.Pages(intPage).Items
                    If itm.Summary = "PageNumber" Then itm.Text = CStr(intPage + 1)
                    If itm.Summary = "PageCount" Then itm.Text = CStr(Document.Pages.Count)
                Next
            Next
        End Sub

        Private Function fncNewPage(ByVal secHead As Section, ByVal secFoot As Section) As Document.Page
            Dim pag As New Document.Page
            Document.Pages.Add(pag)
            For Each sec In {secHead, secFoot}
                subBind(sec)
                sec.RaiseFormat()
            Next
            subPlace(pag, secHead, msngMargin)
            subPlace(pag, secFoot, Document.PageSize.Height - msngMargin - secFoot.Height)
            Return pag
        End Function

        ''' <summary>A bound control takes its field's value (TextBox: Value, and Text as shown).</summary>
        Private Sub subBind(ByVal sec As Section)
            For Each ctl In sec.Controls
                If ctl.DataField = "" OrElse Not Fields.ContainsKey(ctl.DataField) Then Continue For
                Dim objValue = Fields(ctl.DataField).Value
                If TypeOf ctl Is TextBox Then CType(ctl, TextBox).Value = objValue
                ctl.Text = If(objValue Is Nothing, "", objValue.ToString)
            Next
        End Sub

        ''' <summary>Copies the section's band colour, visible texts and lines onto the page at sngTop.</summary>
        Private Sub subPlace(ByVal pag As Document.Page, ByVal sec As Section, ByVal sngTop As Single)
            If Not sec.BackColor.IsEmpty Then
                pag.Items.Add(New Document.PageItem With {.Fill = sec.BackColor,
                    .Rect = New RectangleF(msngMargin, sngTop, Document.PageSize.Width - 2 * msngMargin, sec.Height)})
            End If
            For Each ctl In sec.Controls
                If Not ctl.Visible Then Continue For
                Dim itm As New Document.PageItem With {.Rect = New RectangleF(ctl.Location.X + msngMargin, ctl.Location.Y + sngTop, ctl.Size.Width, ctl.Size.Height),
                    .FontSize = ctl.mFontSize, .Align = ctl.mAlign}
                If TypeOf ctl IsNot Line Then itm.Text = If(ctl.Text, "")
                If TypeOf ctl Is TextBox Then itm.Summary = CType(ctl, TextBox).mSummary
                pag.Items.Add(itm)
            Next
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Document
    ''' <summary>The pages a report run made; prints them through System.Drawing.Printing.</summary>
    Public Class Document
        Public ReadOnly Property Pages As New List(Of Page)
        Public ReadOnly Property Printer As New Printing.PrinterSettings
        Friend PageSize As SizeF

        ''' <summary>Prints every page to Printer; with the dialog, only when it is answered OK.</summary>
        Public Function Print(ByVal blnShowPrintDialog As Boolean, ByVal blnShowPrintProgressDialog As Boolean) As Boolean
            Using doc As New Printing.PrintDocument
                Dim intPage As Integer = 0
                doc.PrinterSettings = Printer
                doc.DefaultPageSettings.Landscape = PageSize.Width > PageSize.Height
                If blnShowPrintDialog Then
                    Using dlg As New PrintDialog With {.Document = doc}
                        If dlg.ShowDialog() <> DialogResult.OK Then Return False
                    End Using
                End If
                If Not blnShowPrintProgressDialog Then doc.PrintController = New Printing.StandardPrintController
                AddHandler doc.PrintPage,
                    Sub(sender, e)
                        e.Graphics.PageUnit = GraphicsUnit.Point
                        For Each itm In Pages(intPage).Items
                            If Not itm.Fill.IsEmpty Then
                                Using brs As New SolidBrush(itm.Fill)
                                    e.Graphics.FillRectangle(brs, itm.Rect)
                                End Using
                            ElseIf itm.Text Is Nothing Then
                                e.Graphics.DrawLine(Pens.Black, itm.Rect.Left, itm.Rect.Top, itm.Rect.Right, itm.Rect.Bottom)
                            Else
                                ' Every text is printed in IPAGothic, regular, at the control's
                                ' font size only, whereas ActiveReports draws each control in its
                                ' own font, including its family and style.
                                Using fnt As New Font("IPAGothic", itm.FontSize, FontStyle.Regular, GraphicsUnit.World),
                                      fmt As New StringFormat(StringFormatFlags.NoWrap) With {.Alignment = itm.Align}
                                    e.Graphics.DrawString(itm.Text, fnt, Brushes.Black, itm.Rect, fmt)
                                End Using
                            End If
                        Next
                        intPage += 1
                        e.HasMorePages = intPage < Pages.Count
                    End Sub
                doc.Print()
            End Using
            Return True
        End Function
    End Class

    Public Class Page
        Friend ReadOnly Items As New List(Of PageItem)
    End Class

    ''' <summary>One thing on a page: a text (Text set), a band colour (Fill set) or else a line.</summary>
    Friend Class PageItem
        Friend Rect As RectangleF
        Friend Text As String
        Friend FontSize As Single
        Friend Align As StringAlignment
        Friend Fill As Color
        Friend Summary As String = ""
    End Class
End Namespace

Namespace DataDynamics.ActiveReports.Export.Pdf
    ''' <summary>Writes a report's pages to a PDF file through PdfSharpCore, text in IPAGothic.</summary>
    Public Class PdfExport
        Public Sub Export(ByVal objDocument As Document.Document, ByVal strFile As String)
            Dim opt As New XPdfFontOptions(PdfSharpCore.Pdf.PdfFontEncoding.Unicode)
            Using pdf As New PdfSharpCore.Pdf.PdfDocument
                For Each pag In objDocument.Pages
                    Dim pdfPage = pdf.AddPage()
                    pdfPage.Width = XUnit.FromPoint(objDocument.PageSize.Width)
                    pdfPage.Height = XUnit.FromPoint(objDocument.PageSize.Height)
                    Using gfx = XGraphics.FromPdfPage(pdfPage)
                        For Each itm In pag.Items
                            Dim rct As New XRect(itm.Rect.X, itm.Rect.Y, itm.Rect.Width, itm.Rect.Height)
                            If Not itm.Fill.IsEmpty Then
                                gfx.DrawRectangle(New XSolidBrush(XColor.FromArgb(itm.Fill.ToArgb)), rct)
                            ElseIf itm.Text Is Nothing Then
                                gfx.DrawLine(XPens.Black, rct.Left, rct.Top, rct.Right, rct.Bottom)
                            Else
                                Dim fmt As New XStringFormat With {.Alignment = CType(itm.Align, XStringAlignment),
                                    .LineAlignment = XLineAlignment.Near}
                                ' The PDF likewise sets every text in IPAGothic, regular, at the
                                ' control's size, whereas ActiveReports exports each control in
                                ' its own font.
                                gfx.DrawString(itm.Text, New XFont("IPAGothic", itm.FontSize, XFontStyle.Regular, opt),
                                               XBrushes.Black, rct, fmt)
                            End If
                        Next
                    End Using
                Next
                pdf.Save(strFile)
            End Using
        End Sub
    End Class
End Namespace
