' Stand-in for Janus.Windows.UI.Dock, the panel manager of the commercial Janus UI suite (served by no
' registry). Panels are plain WinForms controls: the manager docks each root panel on the form as its
' AddDockPanelInfo calls say, a group stacks its open panels top to bottom with the heights given
' (the last one takes the rest; the gaps between them and the right edge of a left-docked panel can
' be dragged), a tabbed group shows its selected panel with a tab per panel, and a panel draws its
' caption (Text) above its InnerContainer. Closed hides a panel. Look-only settings are plain
' properties.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports Janus.Windows.UI

Namespace Janus.Windows.UI.Dock

    Public Enum ActiveCaptionMode
        [Default]
        Always
    End Enum

    Public Enum PanelCaptionDisplayMode
        [Default]
        Icon
        IconAndText
    End Enum

    Public Enum PanelCaptionStyle
        [Default]
        Dark
        Light
        LightCaptionBar
    End Enum

    Public Enum PanelDockStyle
        Left
        Right
        Top
        Bottom
        Fill
    End Enum

    Public Enum PanelGroupStyle
        [Default]
        TabbedFlat
    End Enum

    Public Enum PanelImageAlignment
        [Default]
        MiddleCenter
    End Enum

    Public Enum PanelTextAlignment
        [Default]
        BottomCenter
    End Enum

    Public Enum PanelInnerAreaStyle
        [Default]
        Flat
        UseFormatStyle
        UseTabVisualStyle
    End Enum

    Public Enum ScrollMode
        None
        Vertical
    End Enum

    Public Class PanelFormatStyle
        Public Property Font As Font
    End Class

    Public Class PanelTabStateStyles
        Public ReadOnly Property FormatStyle As New PanelFormatStyle
    End Class

    Public Class PanelSettings
        Public Property ActiveCaptionMode As ActiveCaptionMode
        Public Property AutoHideButtonVisible As Boolean
        Public ReadOnly Property CaptionFormatStyle As New PanelFormatStyle
        Public Property CaptionStyle As PanelCaptionStyle = PanelCaptionStyle.Dark
        Public ReadOnly Property DarkCaptionFormatStyle As New PanelFormatStyle
        Public Property InnerAreaStyle As PanelInnerAreaStyle
        Public ReadOnly Property TabStateStyles As New PanelTabStateStyles
    End Class

    ''' <summary>Panels of a manager (its root panels) or of a group (its children, which become its controls).</summary>
    Public Class UIPanelCollection
        Inherits Collection(Of UIPanelBase)
        Private ReadOnly _manager As UIPanelManager
        Private ReadOnly _group As UIPanelGroup

        Friend Sub New(ByVal manager As UIPanelManager, ByVal group As UIPanelGroup)
            _manager = manager
            _group = group
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UIPanelBase)
            MyBase.InsertItem(index, item)
            If _manager IsNot Nothing Then item.ManagerRef = _manager
            If _group IsNot Nothing Then
                _group.Controls.Add(item)
                _group.PerformLayout()
            End If
        End Sub
    End Class

    Public MustInherit Class UIPanelBase
        Inherits Control
        Implements ISupportInitialize

        Private Const Edge As Integer = 4
        Private _closed As Boolean
        Private _captionVisible As InheritableBoolean
        Private _dragging As Boolean
        Friend ManagerRef As UIPanelManager
        Friend WantHeight As Integer = -1
        Friend Placing As Boolean

        Public Property Id As Guid
        ''' <summary>
        ''' Never read in this stub, so a panel cannot be dragged off to dock elsewhere. The Janus
        ''' panel manager lets users drag panels to new dock positions.
        ''' </summary>
        Public Property AllowPanelDrag As InheritableBoolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Closed As Boolean
            Get
                Return _closed
            End Get
            Set(ByVal value As Boolean)
                _closed = value
                If TypeOf Parent Is UIPanelGroup Then
                    Parent.PerformLayout()
                Else
                    Visible = Not value
                End If
            End Set
        End Property

        Public Property CaptionVisible As InheritableBoolean
            Get
                Return _captionVisible
            End Get
            Set(ByVal value As InheritableBoolean)
                _captionVisible = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Friend Function Manager() As UIPanelManager
            If ManagerRef IsNot Nothing Then Return ManagerRef
            If TypeOf Parent Is UIPanelBase Then Return DirectCast(Parent, UIPanelBase).Manager()
            Return Nothing
        End Function

        Friend MustOverride Function ShowsCaption() As Boolean

        Friend Overridable Function CaptionStyleUsed() As PanelCaptionStyle
            Return PanelCaptionStyle.Light
        End Function

        Friend Overridable Function CaptionText() As String
            Return Text
        End Function

        Private Function CaptionFont() As Font
            Dim m As UIPanelManager = Manager()
            Dim f As Font = Nothing
            If m IsNot Nothing Then
                If CaptionStyleUsed() = PanelCaptionStyle.Dark Then f = m.DefaultPanelSettings.DarkCaptionFormatStyle.Font Else f = m.DefaultPanelSettings.CaptionFormatStyle.Font
            End If
            Return If(f, Font)
        End Function

        Friend Function CaptionHeight() As Integer
            If Not ShowsCaption() Then Return 0
            Return CaptionFont().Height + 8
        End Function

        ''' <summary>The area left for the content: below the caption, and short of the drag edge when docked left.</summary>
        Friend Function ContentRectangle() As Rectangle
            Dim r As Rectangle = ClientRectangle
            Dim c As Integer = CaptionHeight()
            r = New Rectangle(0, c, r.Width, Math.Max(0, r.Height - c))
            If Dock = DockStyle.Left Then r.Width = Math.Max(0, r.Width - Edge)
            Return r
        End Function

        Friend Sub PlaceAt(ByVal r As Rectangle, ByVal show As Boolean)
            Placing = True
            SetBounds(r.X, r.Y, r.Width, r.Height)
            Placing = False
            Visible = show
        End Sub

        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, height, specified)
            If Not Placing AndAlso (specified And BoundsSpecified.Height) <> 0 Then
                WantHeight = height
                If TypeOf Parent Is UIPanelGroup Then Parent.PerformLayout()
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim h As Integer = CaptionHeight()
            If h = 0 Then Return
            Dim dark As Boolean = CaptionStyleUsed() = PanelCaptionStyle.Dark
            Dim r As New Rectangle(0, 0, ContentRectangle.Width, h)
            Using b As New SolidBrush(If(dark, Color.FromArgb(59, 97, 156), Color.FromArgb(196, 218, 250)))
                e.Graphics.FillRectangle(b, r)
            End Using
            TextRenderer.DrawText(e.Graphics, CaptionText, CaptionFont, New Rectangle(4, 0, r.Width - 4, h), If(dark, Color.White, Color.Black), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
        End Sub

        Private Function OnEdge(ByVal x As Integer) As Boolean
            Return Dock = DockStyle.Left AndAlso x >= Width - Edge
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _dragging = e.Button = MouseButtons.Left AndAlso OnEdge(e.X)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _dragging Then
                Width = Math.Max(40, e.X + Edge \ 2)
            ElseIf OnEdge(e.X) Then
                Cursor.Current = Cursors.VSplit
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragging = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

    Public Class UIPanelInnerContainer
        Inherits Panel
    End Class

    Public Class UIPanel
        Inherits UIPanelBase
        Private _inner As UIPanelInnerContainer
        Private _captionStyle As PanelCaptionStyle

        Public Property AllowPanelDrop As InheritableBoolean
        Public Property InnerAreaStyle As PanelInnerAreaStyle

        Public Property InnerContainer As UIPanelInnerContainer
            Get
                Return _inner
            End Get
            Set(ByVal value As UIPanelInnerContainer)
                If _inner IsNot Nothing Then Controls.Remove(_inner)
                _inner = value
                If value IsNot Nothing Then Controls.Add(value)
                PerformLayout()
            End Set
        End Property

        Public Property CaptionStyle As PanelCaptionStyle
            Get
                Return _captionStyle
            End Get
            Set(ByVal value As PanelCaptionStyle)
                _captionStyle = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Friend Overrides Function ShowsCaption() As Boolean
            Return CaptionVisible <> InheritableBoolean.False
        End Function

        Friend Overrides Function CaptionStyleUsed() As PanelCaptionStyle
            If _captionStyle <> PanelCaptionStyle.Default Then Return _captionStyle
            Dim m As UIPanelManager = Manager()
            If m IsNot Nothing Then Return m.DefaultPanelSettings.CaptionStyle
            Return PanelCaptionStyle.Light
        End Function

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If _inner IsNot Nothing Then _inner.Bounds = ContentRectangle()
        End Sub
    End Class

    Public Class UIPanelGroup
        Inherits UIPanelBase
        Private Const Gap As Integer = 4
        Private _style As PanelGroupStyle
        Private _selected As UIPanelBase
        Private _dragPanel As UIPanelBase
        Private ReadOnly _gaps As New List(Of KeyValuePair(Of Integer, UIPanelBase))
        Private ReadOnly _tabs As New List(Of KeyValuePair(Of Rectangle, UIPanelBase))

        Public ReadOnly Property Panels As UIPanelCollection
        Public Property StaticGroup As Boolean
        ''' <summary>
        ''' The group draws no auto-hide or close button, whatever these two properties say. Janus
        ''' panels show such buttons in their caption.
        ''' </summary>
        Public Property AutoHideButtonVisible As InheritableBoolean
        Public Property CloseButtonVisible As InheritableBoolean
        Public Property CaptionDisplayMode As PanelCaptionDisplayMode
        Public Property ImageAlignment As PanelImageAlignment
        Public Property InfoTextAlignment As PanelTextAlignment

        Public Sub New()
            Panels = New UIPanelCollection(Nothing, Me)
        End Sub

        Public Property GroupStyle As PanelGroupStyle
            Get
                Return _style
            End Get
            Set(ByVal value As PanelGroupStyle)
                _style = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property SelectedPanel As UIPanelBase
            Get
                Return _selected
            End Get
            Set(ByVal value As UIPanelBase)
                _selected = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Friend Overrides Function ShowsCaption() As Boolean
            Return CaptionVisible = InheritableBoolean.True
        End Function

        ''' <summary>A tabbed group's caption names the panel whose tab is selected.</summary>
        Friend Overrides Function CaptionText() As String
            If _style = PanelGroupStyle.TabbedFlat AndAlso _selected IsNot Nothing Then Return _selected.Text
            Return Text
        End Function

        Private Function TabHeight() As Integer
            Return Font.Height + 8
        End Function

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim r As Rectangle = ContentRectangle()
            Dim open As New List(Of UIPanelBase)
            For Each p As UIPanelBase In Panels
                If Not p.Closed Then open.Add(p)
            Next
            _gaps.Clear()
            _tabs.Clear()
            If _style = PanelGroupStyle.TabbedFlat Then
                Dim shown As UIPanelBase = If(open.Contains(_selected), _selected, If(open.Count > 0, open(0), Nothing))
                Dim area As New Rectangle(r.X, r.Y, r.Width, Math.Max(0, r.Height - TabHeight()))
                Dim x As Integer = r.X + 2
                For Each p As UIPanelBase In Panels
                    p.PlaceAt(area, p Is shown)
                    If open.Contains(p) Then
                        Dim w As Integer = TextRenderer.MeasureText(p.Text, Font).Width + 16
                        _tabs.Add(New KeyValuePair(Of Rectangle, UIPanelBase)(New Rectangle(x, area.Bottom, w, TabHeight() - 2), p))
                        x += w
                    End If
                Next
            Else
                ' Top to bottom in the order of Panels: each open panel gets the height it was given,
                ' kept short enough for the ones below it; the last one takes what is left.
                Dim y As Integer = r.Y
                For Each p As UIPanelBase In Panels
                    If p.Closed Then
                        p.Visible = False
                        Continue For
                    End If
                    Dim rest As Integer = open.Count - open.IndexOf(p) - 1
                    Dim h As Integer = r.Bottom - y
                    If rest > 0 Then
                        h = If(p.WantHeight > 0, p.WantHeight, (r.Bottom - y) \ (rest + 1))
                        h = Math.Max(20, Math.Min(h, r.Bottom - y - rest * (30 + Gap)))
                    End If
                    p.PlaceAt(New Rectangle(r.X, y, r.Width, Math.Max(0, h)), True)
                    y += h
                    If rest > 0 Then
                        _gaps.Add(New KeyValuePair(Of Integer, UIPanelBase)(y, p))
                        y += Gap
                    End If
                Next
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each t As KeyValuePair(Of Rectangle, UIPanelBase) In _tabs
                Dim sel As Boolean = t.Value.Visible
                e.Graphics.FillRectangle(If(sel, SystemBrushes.Window, SystemBrushes.ControlLight), t.Key)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, t.Key)
                TextRenderer.DrawText(e.Graphics, t.Value.Text, Font, t.Key, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each t As KeyValuePair(Of Rectangle, UIPanelBase) In _tabs
                If t.Key.Contains(e.Location) Then SelectedPanel = t.Value
            Next
            For Each g As KeyValuePair(Of Integer, UIPanelBase) In _gaps
                If e.Y >= g.Key AndAlso e.Y < g.Key + Gap Then _dragPanel = g.Value
            Next
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _dragPanel IsNot Nothing Then
                _dragPanel.WantHeight = Math.Max(20, e.Y - _dragPanel.Top)
                PerformLayout()
            Else
                For Each g As KeyValuePair(Of Integer, UIPanelBase) In _gaps
                    If e.Y >= g.Key AndAlso e.Y < g.Key + Gap Then Cursor.Current = Cursors.HSplit
                Next
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragPanel = Nothing
        End Sub
    End Class

    ''' <summary>
    ''' Holds the form's root panels and lays them out from the Add...PanelInfo calls made between
    ''' BeginPanelInfo and EndPanelInfo. Only the docked layout is used; floating information is kept
    ''' out of the layout (panels never float here).
    ''' </summary>
    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _info As New List(Of Action)

        Public ReadOnly Property Panels As UIPanelCollection
        Public ReadOnly Property DefaultPanelSettings As New PanelSettings
        ''' <summary>
        ''' Never read in this stub: root panels are not put onto this control, so they show only
        ''' where they are added to a form's controls. The Janus manager hosts its panels in the
        ''' ContainerControl.
        ''' </summary>
        Public Property ContainerControl As Control
        ''' <summary>
        ''' No image from either list is drawn on a caption or tab in this stub. Janus panels draw
        ''' their images from these lists.
        ''' </summary>
        Public Property ImageList As ImageList
        Public Property LargeImageList As ImageList
        Public Property VisualStyleManager As Janus.Windows.Common.VisualStyleManager

        Public Sub New()
            Panels = New UIPanelCollection(Me, Nothing)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Private Function Find(ByVal id As Guid, ByVal list As IEnumerable(Of UIPanelBase)) As UIPanelBase
            For Each p As UIPanelBase In list
                If p.Id = id Then Return p
                If TypeOf p Is UIPanelGroup Then
                    Dim f As UIPanelBase = Find(id, DirectCast(p, UIPanelGroup).Panels)
                    If f IsNot Nothing Then Return f
                End If
            Next
            Return Nothing
        End Function

        Public Sub BeginPanelInfo()
            _info.Clear()
        End Sub

        ''' <summary>A root panel docked on the container with the given size.</summary>
        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal groupStyle As PanelGroupStyle, ByVal dockStyle As PanelDockStyle, ByVal flag As Boolean, ByVal size As Size, ByVal flag2 As Boolean)
            _info.Add(Sub()
                          Dim p As UIPanelBase = Find(id, Panels)
                          If p Is Nothing Then Return
                          If TypeOf p Is UIPanelGroup Then DirectCast(p, UIPanelGroup).GroupStyle = groupStyle
                          p.Dock = CType([Enum].Parse(GetType(DockStyle), dockStyle.ToString), DockStyle)
                          If dockStyle = PanelDockStyle.Left OrElse dockStyle = PanelDockStyle.Right Then p.Width = size.Width
                          If dockStyle = PanelDockStyle.Top OrElse dockStyle = PanelDockStyle.Bottom Then p.Height = size.Height
                      End Sub)
        End Sub

        ''' <summary>A group inside the group parentId; a size of -1 leaves its height to the parent.</summary>
        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal parentId As Guid, ByVal groupStyle As PanelGroupStyle, ByVal flag As Boolean, ByVal size As Integer, ByVal flag2 As Boolean)
            _info.Add(Sub()
                          Dim p As UIPanelBase = Place(id, parentId, size)
                          If TypeOf p Is UIPanelGroup Then DirectCast(p, UIPanelGroup).GroupStyle = groupStyle
                      End Sub)
        End Sub

        ''' <summary>A panel inside the group parentId, size pixels high.</summary>
        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal parentId As Guid, ByVal size As Integer, ByVal flag As Boolean)
            _info.Add(Sub() Place(id, parentId, size))
        End Sub

        Private Function Place(ByVal id As Guid, ByVal parentId As Guid, ByVal size As Integer) As UIPanelBase
            Dim p As UIPanelBase = Find(id, Panels)
            Dim g As UIPanelGroup = TryCast(Find(parentId, Panels), UIPanelGroup)
            If p Is Nothing OrElse g Is Nothing Then Return p
            If Not g.Panels.Contains(p) Then g.Panels.Add(p)
            If size > 0 Then p.WantHeight = size
            g.PerformLayout()
            Return p
        End Function

        Public Sub AddFloatingPanelInfo(ByVal id As Guid, ByVal groupStyle As PanelGroupStyle, ByVal flag As Boolean, ByVal location As Point, ByVal size As Size, ByVal flag2 As Boolean)
        End Sub

        Public Sub AddFloatingPanelInfo(ByVal id As Guid, ByVal location As Point, ByVal size As Size, ByVal flag As Boolean)
        End Sub

        Public Sub EndPanelInfo()
            For Each a As Action In _info
                a()
            Next
            _info.Clear()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
