' Stand-in for the outside report engine (DataDynamics.ActiveReports), which cannot be had here.
' A plain engine: reports, sections, controls, the printed document and its pages, and the page
' renderer shared by the viewer and the PDF export. Only what the project's reports call.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Globalization

Namespace DDCssLib

    ''' <summary>A named style rule of a report's style sheet.</summary>
    Public Class StyleSheetRule
        Public Sub New(ByVal style As String, ByVal name As String)
            Me.New(style, name, Nothing)
        End Sub

        Public Sub New(ByVal style As String, ByVal name As String, ByVal basedOn As String)
            Me.Style = style
            Me.Name = name
            Me.BasedOn = basedOn
        End Sub

        Public ReadOnly Property Style As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property BasedOn As String
    End Class

End Namespace

Namespace DataDynamics.ActiveReports

    Public Enum BorderLineStyle
        None
    End Enum

    Public Enum SummaryType
        None
        PageCount
    End Enum

    Public Enum SummaryRunning
        None
        All
    End Enum

    Public Class Border
        Public Property BottomColor As Color
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftColor As Color
        Public Property LeftStyle As BorderLineStyle
        Public Property RightColor As Color
        Public Property RightStyle As BorderLineStyle
        Public Property TopColor As Color
        Public Property TopStyle As BorderLineStyle
    End Class

    ''' <summary>Base of the controls placed on a section. Positions are inches from the section's top left.</summary>
    Public MustInherit Class ARControl
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        ''' <summary>
        ''' This stub never draws a control's border on the page, while ActiveReports draws the
        ''' border styles and colors set here.
        ''' </summary>
        Public ReadOnly Property Border As New Border

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Label
        Inherits ARControl

        ''' <summary>
        ''' This stub does not carry the link to the printed page, while ActiveReports keeps it as a
        ''' link in the viewer and PDF.
        ''' </summary>
        Public Property HyperLink As String
        Public Property Style As String = ""
        Public Property Text As String = ""
    End Class

    Public Class TextBox
        Inherits Label

        ''' <summary>
        ''' This stub ignores the setting, so a text box keeps its set height; in ActiveReports,
        ''' CanGrow lets the box grow to fit its text.
        ''' </summary>
        Public Property CanGrow As Boolean = True
        Public Property SummaryType As SummaryType = SummaryType.None
        Public Property SummaryRunning As SummaryRunning = SummaryRunning.None
    End Class

    Public Class Line
        Inherits ARControl

        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1.0!
    End Class

    ''' <summary>Runs <see cref="Report"/> where its section prints; the report's sections flow from here.</summary>
    Public Class SubReport
        Inherits ARControl

        Public Property CloseBorder As Boolean
        Public Property Report As ActiveReport3
        Public Property ReportName As String
    End Class

    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property ColumnSpacing As Single
        ''' <summary>
        ''' This stub's layout never reads the setting, while in ActiveReports KeepTogether keeps a
        ''' section from being split across pages.
        ''' </summary>
        Public Property KeepTogether As Boolean
        Public ReadOnly Property Controls As New List(Of ARControl)

        Public Event Format As EventHandler

        Friend Sub OnFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class GroupHeader
        Inherits Section
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class PageMargins
        Public Property Top As Single = 1.0!
        Public Property Bottom As Single = 1.0!
        Public Property Left As Single = 1.0!
        Public Property Right As Single = 1.0!
    End Class

    ''' <summary>Paper and margins in inches (A4 portrait unless set).</summary>
    Public Class PageSettings
        Public Property DefaultPaperSize As Boolean = True
        Public ReadOnly Property Margins As New PageMargins
        Public Property Orientation As Global.DataDynamics.ActiveReports.Document.PageOrientation
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        Public Property PaperWidth As Single = 8.267716!
        Public Property PaperHeight As Single = 11.69291!
    End Class

    ''' <summary>
    ''' A report. Run formats its sections (raising their Format events and FetchData per record)
    ''' and records what printed, page by page, in Document.
    ''' </summary>
    Public Class ActiveReport3
        Implements IDisposable, ISupportInitialize

        Public Class FetchEventArgs
            Inherits EventArgs
            ''' <summary>True ends the records. It starts True, so a report without FetchData has none.</summary>
            Public Property EOF As Boolean = True
        End Class

        Public Event FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)
        Public Event PageStart(ByVal sender As Object, ByVal e As EventArgs)
        Public Event PageEnd(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ReportEnd(ByVal sender As Object, ByVal e As EventArgs)

        Public ReadOnly Property Sections As New List(Of Section)
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property StyleSheet As New List(Of DDCssLib.StyleSheetRule)
        ''' <summary>
        ''' This stub's layout never reads the setting and lays out by paper size and margins, while
        ''' ActiveReports lays out sections to PrintWidth.
        ''' </summary>
        Public Property PrintWidth As Single
        Public Property MasterReport As Boolean
        Public ReadOnly Property Document As New Global.DataDynamics.ActiveReports.Document.Document("ARNet Document")

        Public Sub Run()
            Document.Pages.Clear()
            Dim w As New PageWriter(Me)
            w.NewPage()
            PrintBody(w)
            w.EndPage()
            w.FillPageNumbers()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Group headers once, a Detail per record, then group footers (also used for a subreport).</summary>
        Friend Sub PrintBody(ByVal w As PageWriter)
            ' Group headers print only once, before all the records, in this stub; in
            ' ActiveReports a group header prints again each time the group's data field changes.
            For Each s As Section In Sections.OfType(Of GroupHeader)()
                w.PrintSection(s)
            Next
            Do
                Dim e As New FetchEventArgs
                RaiseEvent FetchData(Me, e)
                If e.EOF Then Exit Do
                For Each s As Section In Sections.OfType(Of Detail)()
                    w.PrintSection(s)
                Next
            Loop
            For Each s As Section In Sections.OfType(Of GroupFooter)()
                w.PrintSection(s)
            Next
        End Sub

        Friend Sub OnPageStart()
            RaiseEvent PageStart(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnPageEnd()
            RaiseEvent PageEnd(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnReportEnd()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The style of the style sheet's "Normal" rule ("" if none).</summary>
        Friend Function NormalStyle() As String
            Dim rule As DDCssLib.StyleSheetRule = StyleSheet.FirstOrDefault(Function(r) r.Name = "Normal")
            Return If(rule Is Nothing, "", rule.Style)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

        ''' <summary>Releases nothing; Document stays readable after Dispose.</summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The layout cursor of one Run: the current page, the printing height, page breaks.</summary>
    Friend Class PageWriter
        Private ReadOnly _master As ActiveReport3
        Private ReadOnly _settings As PageSettings
        Private _page As Global.DataDynamics.ActiveReports.Document.Page
        Private _y As Single          ' absolute inches from the paper's top
        Private _bodyTop As Single
        Private _bodyBottom As Single
        Private _x As Single          ' absolute inches from the paper's left
        Private ReadOnly _pageNumbers As New List(Of Tuple(Of Global.DataDynamics.ActiveReports.Document.PageItem, Integer, Boolean))

        Public Sub New(ByVal master As ActiveReport3)
            _master = master
            _settings = master.PageSettings
            _x = _settings.Margins.Left
        End Sub

        Public Sub NewPage()
            _master.OnPageStart()
            _page = New Global.DataDynamics.ActiveReports.Document.Page(_settings.PaperWidth, _settings.PaperHeight)
            _master.Document.Pages.Add(_page)
            _y = _settings.Margins.Top
            For Each s As Section In _master.Sections.OfType(Of PageHeader)()
                s.OnFormat()
                Capture(s.Controls, _settings.Margins.Left, _y, Nothing)
                _y += s.Height
            Next
            _bodyTop = _y
            Dim footer As Single = _master.Sections.OfType(Of PageFooter)().Sum(Function(s) s.Height)
            _bodyBottom = _settings.PaperHeight - _settings.Margins.Bottom - footer
        End Sub

        Public Sub EndPage()
            Dim y As Single = _bodyBottom
            For Each s As Section In _master.Sections.OfType(Of PageFooter)()
                s.OnFormat()
                Capture(s.Controls, _settings.Margins.Left, y, Nothing)
                y += s.Height
            Next
            _master.OnPageEnd()
        End Sub

        ''' <summary>Breaks to a new page when the height does not fit (unless the page body is still empty).</summary>
        Private Sub Reserve(ByVal height As Single)
            If _y + height > _bodyBottom + 0.0001! AndAlso _y > _bodyTop Then
                EndPage()
                NewPage()
            End If
        End Sub

        Public Sub PrintSection(ByVal s As Section)
            s.OnFormat()
            Dim sr As SubReport = s.Controls.OfType(Of SubReport)().FirstOrDefault(Function(c) c.Report IsNot Nothing)
            If sr Is Nothing Then
                Reserve(s.Height)
                Capture(s.Controls, _x, _y, Nothing)
                _y += s.Height
                Return
            End If
            ' Controls above the subreport, then the subreport's sections, then the rest shifted down.
            Reserve(sr.Top)
            Capture(s.Controls, _x, _y, Function(c) c.Top < sr.Top)
            _y += sr.Top
            Dim oldX As Single = _x
            _x += sr.Left
            sr.Report.PrintBody(Me)
            sr.Report.OnReportEnd()
            _x = oldX
            Dim bottom As Single = sr.Top + sr.Height
            Dim rest As Single = Math.Max(0!, s.Height - bottom)
            Reserve(rest)
            Capture(s.Controls, _x, _y - bottom, Function(c) c.Top >= sr.Top AndAlso Not TypeOf c Is SubReport)
            _y += rest
        End Sub

        ''' <summary>Records the controls' present texts and lines on the page at the given origin (inches).</summary>
        Private Sub Capture(ByVal controls As List(Of ARControl), ByVal ox As Single, ByVal oy As Single, ByVal include As Func(Of ARControl, Boolean))
            For Each c As ARControl In controls
                If include IsNot Nothing AndAlso Not include(c) Then Continue For
                Dim item As Global.DataDynamics.ActiveReports.Document.PageItem
                If TypeOf c Is Line Then
                    Dim ln As Line = DirectCast(c, Line)
                    item = Global.DataDynamics.ActiveReports.Document.PageItem.ForLine(c.Name, ox + ln.X1, oy + ln.Y1, ox + ln.X2, oy + ln.Y2, ln.LineWeight)
                ElseIf TypeOf c Is Label Then
                    Dim lb As Label = DirectCast(c, Label)
                    item = Global.DataDynamics.ActiveReports.Document.PageItem.ForText(c.Name, lb.Text, ox + c.Left, oy + c.Top, c.Width, c.Height, _master.NormalStyle() & ";" & lb.Style)
                    Dim tb As TextBox = TryCast(c, TextBox)
                    If tb IsNot Nothing AndAlso tb.SummaryType = SummaryType.PageCount Then
                        _pageNumbers.Add(Tuple.Create(item, _master.Document.Pages.Count, tb.SummaryRunning = SummaryRunning.All))
                    End If
                Else
                    Continue For
                End If
                _page.Items.Add(item)
            Next
        End Sub

        ''' <summary>Page-count boxes: this page's number when running over All, else the total.</summary>
        Public Sub FillPageNumbers()
            Dim total As Integer = _master.Document.Pages.Count
            For Each p In _pageNumbers
                p.Item1.Text = If(p.Item3, p.Item2, total).ToString()
            Next
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        Portrait
    End Enum

    ''' <summary>The result of a report's Run: its pages.</summary>
    Public Class Document
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
        Public ReadOnly Property Pages As New List(Of Page)
    End Class

    ''' <summary>One printed page: the paper size (inches) and what printed on it, in print order.</summary>
    Public Class Page
        Public Sub New(ByVal width As Single, ByVal height As Single)
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)
    End Class

    ''' <summary>
    ''' A printed text (a label or text box) or line. Positions are inches from the paper's top left.
    ''' For a line, Left/Top/Width/Height is its bounding box and X1..Y2 its ends.
    ''' </summary>
    Public Class PageItem
        Public Property Name As String
        Public Property IsLine As Boolean
        Public Property Text As String = ""
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property FontFamily As String = ""
        Public Property FontSize As Single = 10.0!
        Public Property Bold As Boolean
        Public Property TextAlign As StringAlignment = StringAlignment.Near
        Public Property VerticalAlign As StringAlignment = StringAlignment.Near
        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single

        Friend Shared Function ForLine(ByVal name As String, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal weight As Single) As PageItem
            Return New PageItem With {.Name = name, .IsLine = True, .X1 = x1, .Y1 = y1, .X2 = x2, .Y2 = y2, .LineWeight = weight,
                .Left = Math.Min(x1, x2), .Top = Math.Min(y1, y2), .Width = Math.Abs(x2 - x1), .Height = Math.Abs(y2 - y1)}
        End Function

        ''' <summary>A text item; style is a "key: value; " list (later keys win).</summary>
        Friend Shared Function ForText(ByVal name As String, ByVal text As String, ByVal left As Single, ByVal top As Single, ByVal width As Single, ByVal height As Single, ByVal style As String) As PageItem
            Dim item As New PageItem With {.Name = name, .Text = If(text, ""), .Left = left, .Top = top, .Width = width, .Height = height}
            For Each part As String In style.Split(";"c)
                Dim i As Integer = part.IndexOf(":"c)
                If i < 0 Then Continue For
                Dim key As String = part.Substring(0, i).Trim().ToLowerInvariant()
                Dim value As String = part.Substring(i + 1).Trim()
                Select Case key
                    Case "font-size"
                        Dim size As Single
                        If Single.TryParse(value.Replace("pt", ""), NumberStyles.Float, CultureInfo.InvariantCulture, size) Then item.FontSize = size
                    Case "font-family"
                        item.FontFamily = value
                    Case "font-weight"
                        item.Bold = (value.ToLowerInvariant() = "bold")
                    Case "text-align"
                        item.TextAlign = If(value = "center", StringAlignment.Center, If(value = "right", StringAlignment.Far, StringAlignment.Near))
                    Case "vertical-align"
                        item.VerticalAlign = If(value = "middle", StringAlignment.Center, If(value = "bottom", StringAlignment.Far, StringAlignment.Near))
                End Select
            Next
            Return item
        End Function
    End Class

    ''' <summary>Draws a page with System.Drawing (used by the viewer, printing and the PDF export).</summary>
    Public NotInheritable Class PageRenderer
        Private Const FallbackFamily As String = "IPAGothic"
        Private Shared _installed As HashSet(Of String)

        Private Sub New()
        End Sub

        ''' <summary>Draws the page's items with the paper's top left at (x, y) pixels, at ppi pixels per inch.</summary>
        Public Shared Sub Draw(ByVal g As Graphics, ByVal page As Page, ByVal x As Single, ByVal y As Single, ByVal ppi As Single)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = TextRenderingHint.AntiAlias
            For Each it As PageItem In page.Items
                If it.IsLine Then
                    Using pen As New Pen(Color.Black, Math.Max(1.0!, it.LineWeight * ppi / 96.0!))
                        g.DrawLine(pen, x + it.X1 * ppi, y + it.Y1 * ppi, x + it.X2 * ppi, y + it.Y2 * ppi)
                    End Using
                ElseIf it.Text <> "" Then
                    Dim emPixels As Single = it.FontSize * ppi / 72.0!
                    Using font As New Font(FamilyOf(it.FontFamily), emPixels, If(it.Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Pixel),
                          sf As New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.NoClip)
                        sf.Alignment = it.TextAlign
                        sf.LineAlignment = it.VerticalAlign
                        Dim box As New RectangleF(x + it.Left * ppi, y + it.Top * ppi, it.Width * ppi, it.Height * ppi)
                        g.DrawString(it.Text, font, Brushes.Black, box, sf)
                    End Using
                End If
            Next
        End Sub

        ''' <summary>The page on a white bitmap at dpi dots per inch.</summary>
        Public Shared Function ToBitmap(ByVal page As Page, ByVal dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(Math.Ceiling(page.Width * dpi)), CInt(Math.Ceiling(page.Height * dpi)))
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Draw(g, page, 0, 0, dpi)
            End Using
            Return bmp
        End Function

        ''' <summary>The named family when installed, else a family that shows Japanese.</summary>
        Private Shared Function FamilyOf(ByVal name As String) As String
            If _installed Is Nothing Then
                Using fonts As New InstalledFontCollection
                    _installed = New HashSet(Of String)(fonts.Families.Select(Function(f) f.Name), StringComparer.OrdinalIgnoreCase)
                End Using
            End If
            If name <> "" AndAlso _installed.Contains(name) Then Return name
            Return FallbackFamily
        End Function
    End Class

End Namespace
