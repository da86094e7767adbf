' Stand-in for the outside report engine's viewer and toolbar (DataDynamics.ActiveReports.Viewer,
' .Toolbar), which cannot be had here. A plain control: a strip of tool buttons above the pages of
' its Document, drawn one under another in a scrolling area.
Imports ARDoc = DataDynamics.ActiveReports.Document
Imports TB = DataDynamics.ActiveReports.Toolbar

Namespace DataDynamics.ActiveReports.Toolbar

    Public Enum ButtonStyle
        Icon
        TextAndIcon
        Separator
    End Enum

    ''' <summary>A tool of the viewer's toolbar (a separator when ButtonStyle is Separator).</summary>
    Public Class Button
        Private _caption As String = ""
        Private _toolTip As String = ""
        Friend Owner As Tools

        Public Property Id As Integer
        Public Property ImageIndex As Integer
        Public Property ButtonStyle As ButtonStyle

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(ByVal value As String)
                _toolTip = value
                If Owner IsNot Nothing Then Owner.OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>The toolbar's tools in order; any change rebuilds the viewer's strip.</summary>
    Public Class Tools
        Inherits System.Collections.ObjectModel.Collection(Of Button)

        Friend Event Changed As EventHandler

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Button)
            MyBase.InsertItem(index, item)
            item.Owner = Me
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub
    End Class

    Public Class Toolbar
        Public Property Font As Font
        Public ReadOnly Property Tools As New Tools
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal tool As Button)
            Me.Tool = tool
        End Sub

        Public ReadOnly Property Tool As Button
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Viewer

    Public Enum ViewType
        MultiplePage
    End Enum

    ''' <summary>
    ''' ViewType, MultiplePageCols and MultiplePageRows are only stored in this stub, which always
    ''' draws every page in one scrolling column, unlike the ActiveReports viewer, which lays pages
    ''' out from them; CurrentPage is changed only by the page-step tools, not by scrolling.
    ''' </summary>
    Public Class ReportViewer
        Public Property CurrentPage As Integer
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property ViewType As ViewType
    End Class

    ''' <summary>
    ''' This stub never shows a table-of-contents pane, so Text and Width are stored and have no
    ''' effect, unlike the ActiveReports viewer, where they set the pane's caption and width.
    ''' </summary>
    Public Class TableOfContents
        Public Property Text As String
        Public Property Width As Integer
    End Class

    ''' <summary>Shows every page of Document to scale; a tool click raises ToolClick.</summary>
    Public Class Viewer
        Inherits UserControl

        ' Ids of the default tools (in toolbar order).
        Private Enum ToolId
            Toc = 1
            Print = 2
            Copy = 3
            Find = 4
            SinglePage = 5
            MultiplePages = 6
            Continuous = 7
            ZoomOut = 8
            ZoomIn = 9
            Zoom = 10
            PreviousPage = 11
            NextPage = 12
            PageNumber = 13
            Back = 14
            Forward = 15
            Annotations = 16
        End Enum

        Private Const Gap As Integer = 12
        Private ReadOnly _strip As New ToolStrip
        Private ReadOnly _area As New PageArea(Me)
        Private _document As ARDoc.Document
        Private _zoom As Single = 1.0!

        Public Event ToolClick(ByVal sender As Object, ByVal e As TB.ToolClickEventArgs)

        Public ReadOnly Property ReportViewer As New ReportViewer
        Public ReadOnly Property TableOfContents As New TableOfContents
        Public Property TabTitleLength As Integer
        Public ReadOnly Property Toolbar As New TB.Toolbar

        Public Sub New()
            Dim sep As Integer = 100
            For Each t As Object() In New Object()() {
                    New Object() {ToolId.Toc, "", "Table of contents"}, Nothing,
                    New Object() {ToolId.Print, "Print", "Print"}, Nothing,
                    New Object() {ToolId.Copy, "", "Copy"}, Nothing,
                    New Object() {ToolId.Find, "", "Find"}, Nothing,
                    New Object() {ToolId.SinglePage, "", "Single page"},
                    New Object() {ToolId.MultiplePages, "", "Multiple pages"},
                    New Object() {ToolId.Continuous, "", "Continuous"}, Nothing,
                    New Object() {ToolId.ZoomOut, "", "Zoom out"},
                    New Object() {ToolId.ZoomIn, "", "Zoom in"},
                    New Object() {ToolId.Zoom, "", "Zoom"}, Nothing,
                    New Object() {ToolId.PreviousPage, "", "Previous page"},
                    New Object() {ToolId.NextPage, "", "Next page"},
                    New Object() {ToolId.PageNumber, "", "Page number"}, Nothing,
                    New Object() {ToolId.Back, "", "Back"},
                    New Object() {ToolId.Forward, "", "Forward"}, Nothing,
                    New Object() {ToolId.Annotations, "", "Annotations"}}
                If t Is Nothing Then
                    sep += 1
                    Toolbar.Tools.Add(New TB.Button With {.Id = sep, .ButtonStyle = TB.ButtonStyle.Separator})
                Else
                    Toolbar.Tools.Add(New TB.Button With {.Id = CInt(t(0)), .Caption = CStr(t(1)), .ToolTip = CStr(t(2))})
                End If
            Next
            AddHandler Toolbar.Tools.Changed, Sub(s, e) RebuildStrip()
            _area.Dock = DockStyle.Fill
            _strip.Dock = DockStyle.Top
            Controls.Add(_area)
            Controls.Add(_strip)
            RebuildStrip()
        End Sub

        Public Property Document As ARDoc.Document
            Get
                Return _document
            End Get
            Set(ByVal value As ARDoc.Document)
                _document = value
                _area.UpdateSize()
            End Set
        End Property

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then RebuildStrip() : _area.UpdateSize()
        End Sub

        ''' <summary>One strip button per tool: its Caption (or ToolTip when it has none) and its ToolTip.</summary>
        Private Sub RebuildStrip()
            _strip.Items.Clear()
            If Toolbar.Font IsNot Nothing Then _strip.Font = Toolbar.Font
            For Each tool As TB.Button In Toolbar.Tools
                If tool.ButtonStyle = TB.ButtonStyle.Separator Then
                    _strip.Items.Add(New ToolStripSeparator)
                    Continue For
                End If
                Dim b As New ToolStripButton(If(tool.Caption <> "", tool.Caption, tool.ToolTip)) With {
                    .ToolTipText = tool.ToolTip, .DisplayStyle = ToolStripItemDisplayStyle.Text, .Tag = tool}
                AddHandler b.Click, Sub(s, e) OnToolClick(DirectCast(DirectCast(s, ToolStripButton).Tag, TB.Button))
                _strip.Items.Add(b)
            Next
        End Sub

        Private Sub OnToolClick(ByVal tool As TB.Button)
            RaiseEvent ToolClick(Me, New TB.ToolClickEventArgs(tool))
            ' Only Print, the three zoom tools and the two page-step tools act in this stub. Find,
            ' Copy, table of contents, the three view modes, Back, Forward and Annotations only
            ' raise ToolClick, whereas in the ActiveReports viewer they open their panes or change
            ' the view.
            Select Case tool.Id
                Case ToolId.Print
                    PrintPages()
                Case ToolId.ZoomIn
                    _zoom = Math.Min(4.0!, _zoom * 1.25!) : _area.UpdateSize()
                Case ToolId.ZoomOut
                    _zoom = Math.Max(0.25!, _zoom / 1.25!) : _area.UpdateSize()
                Case ToolId.Zoom
                    _zoom = 1.0! : _area.UpdateSize()
                Case ToolId.PreviousPage
                    ShowPage(ReportViewer.CurrentPage - 1)
                Case ToolId.NextPage
                    ShowPage(ReportViewer.CurrentPage + 1)
            End Select
        End Sub

        Private Sub ShowPage(ByVal index As Integer)
            If _document Is Nothing OrElse _document.Pages.Count = 0 Then Return
            index = Math.Max(0, Math.Min(_document.Pages.Count - 1, index))
            ReportViewer.CurrentPage = index
            _area.AutoScrollPosition = New Point(-_area.AutoScrollPosition.X, _area.PageTop(index))
        End Sub

        Private Sub PrintPages()
            If _document Is Nothing OrElse _document.Pages.Count = 0 Then Return
            Dim index As Integer = 0
            Try
                Using pd As New System.Drawing.Printing.PrintDocument
                    AddHandler pd.PrintPage,
                        Sub(s, e)
                            ' The page's graphics unit is 1/100 inch.
                            ARDoc.PageRenderer.Draw(e.Graphics, _document.Pages(index), 0, 0, 100)
                            index += 1
                            e.HasMorePages = index < _document.Pages.Count
                        End Sub
                    pd.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ''' <summary>The scrolling area: white pages one under another, centred, at 96 dpi times the zoom.</summary>
        Private Class PageArea
            Inherits Panel

            Private ReadOnly _owner As Viewer

            Public Sub New(ByVal owner As Viewer)
                _owner = owner
                AutoScroll = True
                DoubleBuffered = True
                ResizeRedraw = True
                BackColor = Color.DimGray
            End Sub

            Private ReadOnly Property Ppi As Single
                Get
                    Return 96.0! * _owner._zoom
                End Get
            End Property

            Public Function PageTop(ByVal index As Integer) As Integer
                Dim y As Single = Gap
                For i As Integer = 0 To index - 1
                    y += _owner._document.Pages(i).Height * Ppi + Gap
                Next
                Return CInt(y)
            End Function

            Public Sub UpdateSize()
                Dim doc As ARDoc.Document = _owner._document
                If doc Is Nothing OrElse doc.Pages.Count = 0 Then
                    AutoScrollMinSize = Size.Empty
                Else
                    Dim w As Single = doc.Pages.Max(Function(p) p.Width) * Ppi + 2 * Gap
                    AutoScrollMinSize = New Size(CInt(w), PageTop(doc.Pages.Count))
                End If
                Invalidate()
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim doc As ARDoc.Document = _owner._document
                If doc Is Nothing Then Return
                Dim y As Single = Gap + AutoScrollPosition.Y
                For Each p As ARDoc.Page In doc.Pages
                    Dim w As Single = p.Width * Ppi, h As Single = p.Height * Ppi
                    Dim x As Single = Math.Max(Gap, (ClientSize.Width - w) / 2) + AutoScrollPosition.X
                    If y + h >= e.ClipRectangle.Top AndAlso y <= e.ClipRectangle.Bottom Then
                        e.Graphics.FillRectangle(Brushes.White, x, y, w, h)
                        e.Graphics.DrawRectangle(Pens.Black, x, y, w, h)
                        ARDoc.PageRenderer.Draw(e.Graphics, p, x, y, Ppi)
                    End If
                    y += h + Gap
                Next
            End Sub
        End Class
    End Class

End Namespace
