' Stand-in for the commercial Janus FilterEditor (Janus.Windows.FilterEditor): a strip with a
' field list (the columns of its SourceControl grid), an operator list (AvailableConditionOperators)
' and a value box. Its FilterCondition is the grid's RootTable.FilterCondition.
Imports Janus.Windows.GridEX
Imports ACO = Janus.Windows.FilterEditor.AvailableConditionOperators

Namespace Janus.Windows.FilterEditor

    ''' <summary>The operators a FilterEditor may offer, one bit each.</summary>
    <Flags>
    Public Enum AvailableConditionOperators
        Equal = &H1
        NotEqual = &H2
        GreaterThan = &H4
        GreaterThanOrEqualTo = &H8
        IsNull = &H10
        IsNotNull = &H20
        LessThan = &H40
        LessThanOrEqualTo = &H80
        StartsWith = &H100
        EndsWith = &H200
        Contains = &H400
        DoesNotContain = &H800
        In_ = &H1000
        NotIn_ = &H2000
    End Enum

    Public Enum BuiltInText
        AddCondition
        AddConditionTooltip
        AndNotOperator
        AndOperator
        AssertTooltip
        BeginsWith
        Between
        CalendarTodayText
        ChooseFieldText
        Contains
        Delete
        EmptyConditionText
        EndsWith
        Equal
        [False]
        GreaterThan
        GreaterThanOrEqualTo
        IsEmpty
        IsNull
        LessThan
        LessThanOrEqualTo
        NegateTooltip
        NegationText
        NotBetween
        NotContains
        NotEqual
        NotIn
        NotIsNull
        OrNotOperator
        OrOperator
        RemoveConditionTooltip
        ShowFieldsButtonTooltip
        [True]
        XorNotOperator
        XorOperator
        NotIsEmpty
    End Enum

    Public Class FilterEditor
        Inherits UserControl

        ''' <summary>Raised whenever the condition changes, from this editor or on the grid.</summary>
        Public Event FilterConditionChanged As EventHandler

        ' Each offered operator: its bit, the grid operator it makes and the text naming it.
        Private Shared ReadOnly Ops As Object()() = {
            New Object() {ACO.Equal, ConditionOperator.Equal, BuiltInText.Equal},
            New Object() {ACO.NotEqual, ConditionOperator.NotEqual, BuiltInText.NotEqual},
            New Object() {ACO.GreaterThan, ConditionOperator.GreaterThan, BuiltInText.GreaterThan},
            New Object() {ACO.GreaterThanOrEqualTo, ConditionOperator.GreaterThanOrEqualTo, BuiltInText.GreaterThanOrEqualTo},
            New Object() {ACO.LessThan, ConditionOperator.LessThan, BuiltInText.LessThan},
            New Object() {ACO.LessThanOrEqualTo, ConditionOperator.LessThanOrEqualTo, BuiltInText.LessThanOrEqualTo},
            New Object() {ACO.StartsWith, ConditionOperator.BeginsWith, BuiltInText.BeginsWith},
            New Object() {ACO.EndsWith, ConditionOperator.EndsWith, BuiltInText.EndsWith},
            New Object() {ACO.Contains, ConditionOperator.Contains, BuiltInText.Contains},
            New Object() {ACO.DoesNotContain, ConditionOperator.NotContains, BuiltInText.NotContains},
            New Object() {ACO.In_, ConditionOperator.In, Nothing},
            New Object() {ACO.NotIn_, ConditionOperator.NotIn, BuiltInText.NotIn},
            New Object() {ACO.IsNull, ConditionOperator.IsNull, BuiltInText.IsNull},
            New Object() {ACO.IsNotNull, ConditionOperator.NotIsNull, BuiltInText.NotIsNull}}

        ''' <summary>An entry of the three lists: shown text and what it stands for.</summary>
        Private Class Entry
            Public Text As String, Tag As Object
            Public Sub New(ByVal text As String, ByVal tag As Object)
                Me.Text = text
                Me.Tag = tag
            End Sub
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Private ReadOnly _field As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 160}
        Private ReadOnly _op As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 130}
        Private ReadOnly _value As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .Width = 160}
        Private ReadOnly _clear As New Button With {.Width = 70}
        Private _grid As GridEX.GridEX
        Private _ops As AvailableConditionOperators = CType(&H3FFF, AvailableConditionOperators)
        Private _busy, _own As Boolean

        Public Sub New()
            Dim strip As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
            strip.Controls.AddRange(New Control() {_field, _op, _value, _clear})
            Controls.Add(strip)
            Height = 32
            AddHandler _field.DropDown, Sub() FillFields()
            AddHandler _field.SelectedIndexChanged, Sub() FieldPicked()
            AddHandler _op.SelectedIndexChanged, Sub() Edited()
            AddHandler _value.TextChanged, Sub() Edited()
            AddHandler _clear.Click, Sub() FilterCondition = Nothing
            ShowTexts()
        End Sub

        ' Look-only settings.
        Public Property AutoApply As Boolean
        Public Property AutomaticHeightResize As Boolean
        Public Property InnerAreaStyle As Janus.Windows.UI.Dock.PanelInnerAreaStyle
        Public Property MinSize As Size
        Public Property ScrollMode As Janus.Windows.UI.Dock.ScrollMode
        Public Property ScrollStep As Integer
        Public Property VisualStyle As Janus.Windows.Common.VisualStyle
        Public Property VisualStyleManager As Janus.Windows.Common.VisualStyleManager

        ''' <summary>The texts the editor shows (operator names, ChooseFieldText, Delete); set them, then
        ''' they show from the next change of the lists.</summary>
        Public ReadOnly Property BuiltInTextList As New Dictionary(Of BuiltInText, String)

        Public Property SourceControl As GridEX.GridEX
            Get
                Return _grid
            End Get
            Set(ByVal value As GridEX.GridEX)
                If _grid IsNot Nothing Then
                    RemoveHandler _grid.FilterApplied, AddressOf GridChanged
                    RemoveHandler _grid.StructureChanged, AddressOf GridChanged
                End If
                _grid = value
                If _grid IsNot Nothing Then
                    AddHandler _grid.FilterApplied, AddressOf GridChanged
                    AddHandler _grid.StructureChanged, AddressOf GridChanged
                End If
                ShowCondition()
            End Set
        End Property

        Public Property AvailableConditionOperators As AvailableConditionOperators
            Get
                Return _ops
            End Get
            Set(ByVal value As AvailableConditionOperators)
                _ops = value
                FillOps()
            End Set
        End Property

        ''' <summary>The grid's RootTable.FilterCondition; setting it filters the grid.</summary>
        Public Property FilterCondition As GridEXFilterCondition
            Get
                If _grid Is Nothing OrElse _grid.RootTable Is Nothing Then Return Nothing
                Return _grid.RootTable.FilterCondition
            End Get
            Set(ByVal value As GridEXFilterCondition)
                If _grid IsNot Nothing AndAlso _grid.RootTable IsNot Nothing Then _grid.RootTable.FilterCondition = value
            End Set
        End Property

        Private Function TextOf(ByVal t As BuiltInText, ByVal fallback As String) As String
            Dim s As String = Nothing
            If BuiltInTextList.TryGetValue(t, s) AndAlso s <> "" Then Return s
            Return fallback
        End Function

        Private Sub ShowTexts()
            _clear.Text = TextOf(BuiltInText.Delete, "Delete")
        End Sub

        Private Function FieldColumn() As GridEXColumn
            Dim e As Entry = TryCast(_field.SelectedItem, Entry)
            Return If(e Is Nothing, Nothing, TryCast(e.Tag, GridEXColumn))
        End Function

        ''' <summary>The field list: the root table's bound columns that may be filtered.</summary>
        Private Sub FillFields()
            Dim keep As GridEXColumn = FieldColumn()
            Dim wasBusy As Boolean = _busy
            _busy = True
            _field.Items.Clear()
            _field.Items.Add(New Entry(TextOf(BuiltInText.ChooseFieldText, ""), Nothing))
            If _grid IsNot Nothing AndAlso _grid.RootTable IsNot Nothing Then
                For Each c As GridEXColumn In _grid.RootTable.Columns
                    If c.FilterEditType = FilterEditType.Default AndAlso c.BoundMode = ColumnBoundMode.Bound AndAlso _grid.BoundView.Table.Columns.Contains(c.DataMember) Then
                        Dim i As Integer = _field.Items.Add(New Entry(If(c.Caption <> "", c.Caption, c.Key), c))
                        If c Is keep Then _field.SelectedIndex = i
                    End If
                Next
            End If
            If _field.SelectedIndex < 0 Then _field.SelectedIndex = 0
            _busy = wasBusy
            ShowTexts()
        End Sub

        Private Sub FillOps()
            Dim keep As Object = If(_op.SelectedItem Is Nothing, Nothing, CType(_op.SelectedItem, Entry).Tag)
            Dim wasBusy As Boolean = _busy
            _busy = True
            _op.Items.Clear()
            For Each o As Object() In Ops
                If (_ops And CType(o(0), ACO)) <> 0 Then
                    Dim i As Integer = _op.Items.Add(New Entry(If(o(2) Is Nothing, o(1).ToString(), TextOf(CType(o(2), BuiltInText), o(1).ToString())), o(1)))
                    If Equals(o(1), keep) Then _op.SelectedIndex = i
                End If
            Next
            If _op.SelectedIndex < 0 AndAlso _op.Items.Count > 0 Then _op.SelectedIndex = 0
            _busy = wasBusy
            ' A field's operators may leave out the one in use: the condition then takes the first.
            If Not _busy AndAlso keep IsNot Nothing AndAlso _op.SelectedItem IsNot Nothing AndAlso Not Equals(CType(_op.SelectedItem, Entry).Tag, keep) Then Edited()
        End Sub

        ''' <summary>The value box offers the field's value list, if it has one.</summary>
        Private Sub FillValues()
            _value.Items.Clear()
            Dim c As GridEXColumn = FieldColumn()
            If c Is Nothing Then Return
            For Each it As GridEXValueListItem In c.ValueList
                _value.Items.Add(New Entry(it.Text, it.Value))
            Next
        End Sub

        Private Sub FieldPicked()
            If _busy Then Return
            _busy = True
            FillValues()
            _busy = False
            Edited()
        End Sub

        ''' <summary>The user changed the field, operator or value: the condition goes to the grid.</summary>
        Private Sub Edited()
            If _busy OrElse _grid Is Nothing OrElse _grid.RootTable Is Nothing Then Return
            Dim c As GridEXColumn = FieldColumn()
            Dim cond As GridEXFilterCondition = Nothing
            If c IsNot Nothing AndAlso _op.SelectedItem IsNot Nothing Then
                Dim v As Object = _value.Text
                For Each e As Entry In _value.Items
                    If e.Text = _value.Text Then v = e.Tag
                Next
                cond = New GridEXFilterCondition(c, CType(CType(_op.SelectedItem, Entry).Tag, ConditionOperator), v)
            End If
            ' Each edit replaces the grid's whole filter with one field, operator and value
            ' condition. The Janus FilterEditor can also build conditions joined by And or Or.
            _own = True
            Try
                _grid.RootTable.FilterCondition = cond
            Finally
                _own = False
            End Try
        End Sub

        Private Sub GridChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not _own Then ShowCondition()
            RaiseEvent FilterConditionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Shows the grid's condition (its first part) in the three lists.</summary>
        Private Sub ShowCondition()
            _busy = True
            Try
                FillFields()
                FillOps()
                Dim f As GridEXFilterCondition = FilterCondition
                For i As Integer = 1 To _field.Items.Count - 1
                    If f IsNot Nothing AndAlso CType(_field.Items(i), Entry).Tag Is f.Field Then _field.SelectedIndex = i
                Next
                If f Is Nothing Then _field.SelectedIndex = 0
                FillValues()
                If f IsNot Nothing Then
                    For i As Integer = 0 To _op.Items.Count - 1
                        If Equals(CType(_op.Items(i), Entry).Tag, f.ConditionOperator) Then _op.SelectedIndex = i
                    Next
                End If
                Dim shown As String = If(f Is Nothing OrElse f.Value1 Is Nothing, "", Convert.ToString(f.Value1))
                For Each e As Entry In _value.Items
                    If f IsNot Nothing AndAlso Equals(e.Tag, f.Value1) Then shown = e.Text
                Next
                _value.Text = shown
            Finally
                _busy = False
            End Try
        End Sub
    End Class

End Namespace
