' Stand-in for Janus.Windows.UI (InheritableBoolean, VisualStyle) and Janus.Windows.UI.CommandBars,
' the menus and tool bars of the commercial Janus UI suite (served by no registry).
' A UICommandBar is a WinForms ToolStrip showing its commands (Text, Image); a command with commands
' of its own opens them as a drop-down menu. A command placed on a bar or in a menu is an instance of
' the manager's command with the same Key: it shows that command's Text, Image, Enabled, Visible and
' Checked unless it was given its own, and a click raises Click on the instance and on the manager's
' command. A UIRebar stacks its visible bars. Look-only settings are plain properties.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace Janus.Windows.UI

    Public Enum InheritableBoolean
        [Default]
        [False]
        [True]
    End Enum

    Public Enum VisualStyle
        Standard
        Office2003
    End Enum

End Namespace

Namespace Janus.Windows.UI.CommandBars

    Public Enum CommandBarType
        ToolBar
        Menu
    End Enum

    Public Enum CommandStyle
        [Default]
        Image
        TextImage
    End Enum

    Public Enum CommandType
        Command
        Separator
        Custom
    End Enum

    Public Class CommandEventArgs
        Inherits EventArgs
        Public ReadOnly Property Command As UICommand

        Public Sub New(ByVal command As UICommand)
            Me.Command = command
        End Sub
    End Class

    ''' <summary>Commands of a manager, of a bar or of a command (its submenu).</summary>
    Public Class UICommandCollection
        Inherits Collection(Of UICommand)
        Private ReadOnly _owner As Object

        Friend Sub New(ByVal owner As Object)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UICommand
            Get
                For Each c As UICommand In Me
                    If c.Key = key Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal commands() As UICommand)
            For Each c As UICommand In commands
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UICommand)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If TypeOf _owner Is UICommandBar Then
                DirectCast(_owner, UICommandBar).Rebuild()
                Return
            End If
            Dim m As UICommandManager = If(TypeOf _owner Is UICommandManager, DirectCast(_owner, UICommandManager), DirectCast(_owner, UICommand).Manager())
            If m IsNot Nothing Then m.RebuildBars()
        End Sub
    End Class

    Public Class UICommandBarCollection
        Inherits Collection(Of UICommandBar)
        Private ReadOnly _added As Action(Of UICommandBar)

        Friend Sub New(ByVal added As Action(Of UICommandBar))
            _added = added
        End Sub

        Public Sub AddRange(ByVal bars() As UICommandBar)
            For Each b As UICommandBar In bars
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UICommandBar)
            MyBase.InsertItem(index, item)
            _added(item)
        End Sub
    End Class

    Public Class UICommand
        Private Const iEnabled As Integer = 0, iVisible As Integer = 1, iChecked As Integer = 2
        Private ReadOnly _state() As InheritableBoolean = {InheritableBoolean.Default, InheritableBoolean.Default, InheritableBoolean.Default}
        Private _text As String
        Private _image As Image
        Friend Owner As Object

        Public Event Click(ByVal sender As Object, ByVal e As CommandEventArgs)

        Public ReadOnly Property Commands As UICommandCollection
        Public Property Key As String
        Public Property Name As String
        Public Property Tag As Object
        Public Property CommandType As CommandType
        Public Property CommandStyle As CommandStyle
        Public Property IsEditableControl As InheritableBoolean

        Public Sub New()
            Commands = New UICommandCollection(Me)
        End Sub

        Public Sub New(ByVal key As String)
            Me.New()
            Me.Key = key
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                Changed()
            End Set
        End Property

        Public Property Enabled As InheritableBoolean
            Get
                Return GetState(iEnabled)
            End Get
            Set(ByVal value As InheritableBoolean)
                SetState(iEnabled, value)
            End Set
        End Property

        Public Property Visible As InheritableBoolean
            Get
                Return GetState(iVisible)
            End Get
            Set(ByVal value As InheritableBoolean)
                SetState(iVisible, value)
            End Set
        End Property

        Public Property Checked As InheritableBoolean
            Get
                Return GetState(iChecked)
            End Get
            Set(ByVal value As InheritableBoolean)
                SetState(iChecked, value)
            End Set
        End Property

        Friend Function Manager() As UICommandManager
            If TypeOf Owner Is UICommandManager Then Return DirectCast(Owner, UICommandManager)
            If TypeOf Owner Is UICommandBar Then Return DirectCast(Owner, UICommandBar).CommandManager
            If TypeOf Owner Is UICommand Then Return DirectCast(Owner, UICommand).Manager()
            Return Nothing
        End Function

        ''' <summary>The manager's command this one is an instance of; Nothing for the manager's own commands and for keys the manager lacks.</summary>
        Friend Function Master() As UICommand
            If TypeOf Owner Is UICommandManager Then Return Nothing
            Dim m As UICommandManager = Manager()
            If m Is Nothing Then Return Nothing
            Dim c As UICommand = m.Commands(Key)
            Return If(c Is Me, Nothing, c)
        End Function

        Private Function GetState(ByVal i As Integer) As InheritableBoolean
            If _state(i) <> InheritableBoolean.Default Then Return _state(i)
            Dim m As UICommand = Master()
            If m IsNot Nothing Then Return m.GetState(i)
            Return If(i = iChecked, InheritableBoolean.False, InheritableBoolean.True)
        End Function

        ''' <summary>A value set on the manager's command replaces the values its instances had of their own.</summary>
        Private Sub SetState(ByVal i As Integer, ByVal value As InheritableBoolean)
            _state(i) = value
            Dim m As UICommandManager = Manager()
            If m Is Nothing Then Return
            If TypeOf Owner Is UICommandManager Then
                For Each c As UICommand In m.AllCommands()
                    If c IsNot Me AndAlso c.Key = Key Then c._state(i) = InheritableBoolean.Default
                Next
            End If
            m.RefreshBars()
        End Sub

        Private Sub Changed()
            Dim m As UICommandManager = Manager()
            If m IsNot Nothing Then m.RefreshBars()
        End Sub

        Friend Function ShownText() As String
            Dim m As UICommand = Master()
            If String.IsNullOrEmpty(_text) AndAlso m IsNot Nothing Then Return m.Text
            Return _text
        End Function

        Friend Function ShownImage() As Image
            Dim m As UICommand = Master()
            If _image Is Nothing AndAlso m IsNot Nothing Then Return m.Image
            Return _image
        End Function

        Friend Function ShownCommands() As UICommandCollection
            Dim m As UICommand = Master()
            If m IsNot Nothing AndAlso m.Commands.Count > 0 Then Return m.Commands
            Return Commands
        End Function

        ''' <summary>A user's click: Click on this command and on the manager's command it stands for.</summary>
        Friend Sub PerformClick()
            Dim m As UICommand = If(Master(), Me)
            Dim e As New CommandEventArgs(m)
            RaiseEvent Click(Me, e)
            If m IsNot Me Then m.RaiseClick(e)
        End Sub

        Private Sub RaiseClick(ByVal e As CommandEventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class UICommandManager
        Inherits Component
        Implements ISupportInitialize
        Private _top, _bottom, _left, _right As UIRebar

        Public ReadOnly Property Commands As UICommandCollection
        Public ReadOnly Property CommandBars As UICommandBarCollection
        Public Property ContainerControl As Control
        Public Property Id As Guid
        Public Property ImageList As ImageList
        Public Property VisualStyleManager As Janus.Windows.Common.VisualStyleManager
        Public Property AllowClose As InheritableBoolean
        Public Property AllowCustomize As InheritableBoolean
        Public Property ShowAddRemoveButton As InheritableBoolean
        Public Property ShowCustomizeButton As InheritableBoolean

        ''' <summary>Raised when the user changes the value of a command's control. No command here hosts a control (cmdVisualStyle sits on no bar), so nothing raises it.</summary>
        Public Event CommandControlValueChanged(ByVal sender As Object, ByVal e As CommandEventArgs)

        Public Sub New()
            Commands = New UICommandCollection(Me)
            CommandBars = New UICommandBarCollection(Sub(b)
                                                         If b.CommandManager Is Nothing Then b.CommandManager = Me
                                                     End Sub)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Private Function Docked(ByVal r As UIRebar, ByVal d As DockStyle) As UIRebar
            If r IsNot Nothing Then r.Dock = d
            Return r
        End Function

        Public Property TopRebar As UIRebar
            Get
                Return _top
            End Get
            Set(ByVal value As UIRebar)
                _top = Docked(value, DockStyle.Top)
            End Set
        End Property

        Public Property BottomRebar As UIRebar
            Get
                Return _bottom
            End Get
            Set(ByVal value As UIRebar)
                _bottom = Docked(value, DockStyle.Bottom)
            End Set
        End Property

        Public Property LeftRebar As UIRebar
            Get
                Return _left
            End Get
            Set(ByVal value As UIRebar)
                _left = Docked(value, DockStyle.Left)
            End Set
        End Property

        Public Property RightRebar As UIRebar
            Get
                Return _right
            End Get
            Set(ByVal value As UIRebar)
                _right = Docked(value, DockStyle.Right)
            End Set
        End Property

        ''' <summary>Every command of the manager, of its bars and of their menus, at any depth.</summary>
        Friend Iterator Function AllCommands() As IEnumerable(Of UICommand)
            Dim todo As New Stack(Of UICommand)(Commands)
            For Each b As UICommandBar In CommandBars
                For Each c As UICommand In b.Commands
                    todo.Push(c)
                Next
            Next
            While todo.Count > 0
                Dim c As UICommand = todo.Pop()
                Yield c
                For Each s As UICommand In c.Commands
                    todo.Push(s)
                Next
            End While
        End Function

        Friend Sub RebuildBars()
            For Each b As UICommandBar In CommandBars
                b.Rebuild()
            Next
        End Sub

        Friend Sub RefreshBars()
            For Each b As UICommandBar In CommandBars
                b.RefreshItems()
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UICommandBar
        Inherits ToolStrip
        Implements ISupportInitialize
        Private _init As Boolean
        Private _shown As Boolean = True
        Private _type As CommandBarType
        Private _style As CommandStyle

        Public ReadOnly Property Commands As UICommandCollection
        Public Property CommandManager As UICommandManager
        Public Property Key As String
        Public Property FullRow As Boolean
        Public Property LockCommandBar As InheritableBoolean
        Public Property AllowClose As InheritableBoolean
        Public Property AllowCustomize As InheritableBoolean
        Public Shadows Property AllowMerge As InheritableBoolean
        Public Property ShowAddRemoveButton As InheritableBoolean
        Public Property ShowCustomizeButton As InheritableBoolean
        Public Property VisualStyle As VisualStyle

        Public Sub New()
            MyBase.New()
            Commands = New UICommandCollection(Me)
            Dock = DockStyle.None
            AutoSize = False
            GripStyle = ToolStripGripStyle.Hidden
        End Sub

        Public Property CommandBarType As CommandBarType
            Get
                Return _type
            End Get
            Set(ByVal value As CommandBarType)
                _type = value
                Rebuild()
            End Set
        End Property

        Public Property CommandsStyle As CommandStyle
            Get
                Return _style
            End Get
            Set(ByVal value As CommandStyle)
                _style = value
                RefreshItems()
            End Set
        End Property

        Friend ReadOnly Property Shown As Boolean
            Get
                Return _shown
            End Get
        End Property

        Public Sub Close()
            Visible = False
        End Sub

        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            _shown = value
            MyBase.SetVisibleCore(value)
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub

        Friend Sub Rebuild()
            If _init Then Return
            Items.Clear()
            For Each c As UICommand In Commands
                Items.Add(MakeItem(c, True))
            Next
            RefreshItems()
        End Sub

        Private Function MakeItem(ByVal c As UICommand, ByVal top As Boolean) As ToolStripItem
            Dim it As ToolStripItem
            Dim subs As UICommandCollection = c.ShownCommands()
            If c.CommandType = CommandType.Separator Then
                it = New ToolStripSeparator
            ElseIf subs.Count = 0 AndAlso top Then
                it = New ToolStripButton
            Else
                Dim dd As ToolStripDropDownItem
                If top Then
                    dd = New ToolStripDropDownButton With {.ShowDropDownArrow = _type <> CommandBarType.Menu}
                Else
                    dd = New ToolStripMenuItem
                End If
                For Each s As UICommand In subs
                    dd.DropDownItems.Add(MakeItem(s, False))
                Next
                it = dd
            End If
            it.Tag = c
            AddHandler it.Click, AddressOf ItemClick
            Return it
        End Function

        Private Sub ItemClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim c As UICommand = DirectCast(DirectCast(sender, ToolStripItem).Tag, UICommand)
            If c.CommandType <> CommandType.Separator AndAlso c.ShownCommands.Count = 0 Then c.PerformClick()
        End Sub

        ''' <summary>Shows each command's current Text, Image, Enabled, Visible and Checked on its item.</summary>
        Friend Sub RefreshItems()
            If _init Then Return
            RefreshList(Items, True)
            PerformLayout()
            Invalidate()
        End Sub

        Private Sub RefreshList(ByVal list As ToolStripItemCollection, ByVal top As Boolean)
            For Each it As ToolStripItem In list
                Dim c As UICommand = TryCast(it.Tag, UICommand)
                If c Is Nothing Then Continue For
                it.Available = c.Visible <> InheritableBoolean.False
                If TypeOf it Is ToolStripSeparator Then Continue For
                it.Enabled = c.Enabled <> InheritableBoolean.False
                it.Text = c.ShownText()
                it.Image = c.ShownImage()
                Dim style As CommandStyle = If(c.CommandStyle <> CommandStyle.Default, c.CommandStyle, _style)
                If _type = CommandBarType.Menu AndAlso top OrElse it.Image Is Nothing Then
                    it.DisplayStyle = ToolStripItemDisplayStyle.Text
                ElseIf style = CommandStyle.Image AndAlso top Then
                    it.DisplayStyle = ToolStripItemDisplayStyle.Image
                Else
                    it.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                End If
                it.AutoToolTip = it.DisplayStyle = ToolStripItemDisplayStyle.Image
                Dim checkedNow As Boolean = c.Checked = InheritableBoolean.True
                If TypeOf it Is ToolStripButton Then DirectCast(it, ToolStripButton).Checked = checkedNow
                If TypeOf it Is ToolStripMenuItem Then DirectCast(it, ToolStripMenuItem).Checked = checkedNow
                If TypeOf it Is ToolStripDropDownItem Then RefreshList(DirectCast(it, ToolStripDropDownItem).DropDownItems, False)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
            Rebuild()
        End Sub
    End Class

    ''' <summary>The strip along an edge of the container that holds command bars, stacked in the order of CommandBars.</summary>
    Public Class UIRebar
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property CommandBars As UICommandBarCollection
        Public Property CommandManager As UICommandManager

        Public Sub New()
            CommandBars = New UICommandBarCollection(Sub(b) PerformLayout())
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim y As Integer = 0
            For Each b As UICommandBar In CommandBars
                If b.Parent Is Me AndAlso b.Shown Then
                    Dim h As Integer = b.GetPreferredSize(New Size(Width, 0)).Height
                    b.SetBounds(0, y, Width, h)
                    y += h
                End If
            Next
            If (Dock = DockStyle.Top OrElse Dock = DockStyle.Bottom) AndAlso Height <> y Then Height = y
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
