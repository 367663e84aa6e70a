' Configures the Janus GridEX column collections of the main form for badges, apartment members,
' apartments, blocks, blocks with floors and the CDP columns. Each method walks every column once
' and matches its upper-cased DataMember against a fixed set of names. For each match it sets
' visibility, a caption from My.Resources, alignment, width, display position and edit style. Any
' other column is hidden and its filter cell made read-only. Visibility of BLOCK, FLOOR and APT,
' and the caption of COORD, depend on the shared project type glID_TYPE_PRJ, which must be set
' before these methods run. Finally, the column named by C2Sort, if any, becomes the only
' ascending sort key of its table.
Imports Janus.Windows.GridEX
Imports Janus.Data

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Lays out the badge grid. COLORE is a check box, ID_FUNCTION is a fixed two-item drop-down,
    ''' and ID_BADGE and SYSADDR are always shown. BLOCK, FLOOR and APT are shown or hidden
    ''' according to the project type.
    ''' </summary>
    Private Sub SetColumn4Badge(ByVal C2Sort As String, ByVal ColumnCol As GridEXColumnCollection)
        For Each oColumn As GridEXColumn In ColumnCol
            ' Matching uses the upper-cased DataMember, so "SysAddr" and "SYSADDR" take the same
            ' branch. Each column goes through at most one branch.
            Select Case UCase(oColumn.DataMember)
                Case "SYSADDR"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Apt_Address
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 120
                    oColumn.Position = 4
                Case "BLOCK"
                    ' BLOCK is shown only for Complesso, and every other project type hides it.
                    ' Caption, width, position and length limit are set either way.
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Complesso
                            oColumn.Visible = True
                        Case Else
                            oColumn.Visible = False
                    End Select
                    oColumn.Caption = My.Resources.Blocco
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 70
                    oColumn.Position = 7
                    ' MaxLength 10 limits a typed block name to ten characters.
                    oColumn.MaxLength = 10
                Case "FLOOR"
                    ' FLOOR follows the same rule as BLOCK: it is visible only for Complesso.
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Complesso
                            oColumn.Visible = True
                        Case Else
                            oColumn.Visible = False
                    End Select
                    oColumn.Caption = My.Resources.Piano
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Position = 8
                    oColumn.Width = 70
                Case "APT"
                    ' In the badge grid APT is visible for Condominiale and Complesso only.
                    ' SetColumn4APT also shows it for Monofaligliare.
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Condominiale, enTypePRJ.Complesso
                            oColumn.Visible = True
                        Case Else
                            oColumn.Visible = False
                    End Select
                    oColumn.Caption = My.Resources.Interno
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Position = 8
                    oColumn.Width = 100
                Case "DESCRI"
                    ' Visible is not set for DESCRI here, so the column keeps whatever visibility
                    ' it already had.
                    oColumn.Caption = My.Resources.DESCRI
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 150
                    oColumn.Position = 5
                    oColumn.MaxLength = 50
                Case "DELETE"
                    oColumn.Visible = True
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 30
                    oColumn.Position = 5
                Case "ID_BADGE"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.SERIALNUMBER
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 200
                    oColumn.Position = 3
                Case "COLORE"
                    oColumn.Visible = True
                    ' ColumnType CheckBox draws the cell value as a check box instead of text.
                    oColumn.ColumnType = ColumnType.CheckBox
                    oColumn.Caption = My.Resources.COLORE
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 80
                    oColumn.Position = 1
                Case "ID_FUNCTION"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.FUNZIONE
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 200
                    oColumn.Position = 2
                    ' The cell stores 1 or 2 and displays resource text. Value 1 shows the
                    ' FUNCTIONBADGE2 text and value 2 shows the FUNCTIONBADGE1 text.
                    oColumn.HasValueList = True
                    oColumn.EditType = EditType.DropDownList
                    Dim vcolValueList As GridEXValueListItemCollection
                    vcolValueList = oColumn.ValueList
                    ' Any exception from the two Add calls is dropped. The list keeps whatever
                    ' items were added before the failure, and the rest of the column setup still
                    ' runs.
                    Try
                        vcolValueList.Add(1, My.Resources.FUNCTIONBADGE2)
                        vcolValueList.Add(2, My.Resources.FUNCTIONBADGE1)
                    Catch ex As System.Exception
                    End Try
                    ' This assignment runs after the one above, so the column ends at position 4.
                    oColumn.Position = 4
                Case Else
                    ' Any column not named above is hidden and gets no filter editor. This
                    ' includes a field added to the data source later, so such a field needs its
                    ' own Case to appear.
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
            End Select
            '' ----------------------------------------------
            '' Setto ordinamento
            '' ----------------------------------------------
            If C2Sort = UCase(oColumn.DataMember) Then
                ' This is reached only when C2Sort equals the upper-cased DataMember, and the
                ' comparison is case-sensitive. C2Sort must therefore be upper case: "DESCRI"
                ' sorts by description, while "descri" or an empty string leaves the existing sort
                ' keys untouched. Clearing first makes this column the single sort key. If two
                ' columns matched, the last one in the collection would win.
                oColumn.Table.SortKeys.Clear()
                oColumn.Table.SortKeys.Add(oColumn, SortOrder.Ascending)
            End If
        Next oColumn
    End Sub

    ''' <summary>
    ''' Lays out the members of an apartment. It shows the icon, surname, title, name, coordinates
    ''' and member type. FIRSTLETTER, SYSADDR and DESCRI get captions and sizes but end up hidden.
    ''' </summary>
    Private Sub SetColumn4MemberAPT(ByVal C2Sort As String, ByVal ColumnCol As GridEXColumnCollection)
        For Each oColumn As GridEXColumn In ColumnCol
            Select Case UCase(oColumn.DataMember)
                Case "ICON"
                    oColumn.Visible = True
                    oColumn.Width = 30
                    oColumn.Position = 0
                    ' AllowDrag False stops the user from dragging the icon column to another
                    ' position.
                    oColumn.AllowDrag = False
                Case "SURNAME"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Cognome
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Near
                    oColumn.Width = 200
                    oColumn.Position = 4
                Case "TITLE"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Titolo
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 80
                    oColumn.Position = 6
                Case "NAME"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Nome
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Near
                    oColumn.Width = 200
                    oColumn.Position = 6
                Case "COORD"
                    ' For Complesso the caption joins the Blocco, Piano and Interno resources with
                    ' hyphens. For every other type it is Interno alone. The column is visible in
                    ' both branches.
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Complesso
                            oColumn.Visible = True
                            oColumn.Caption = My.Resources.Blocco & "-" & My.Resources.Piano & "-" & My.Resources.Interno
                        Case Else
                            oColumn.Visible = True
                            oColumn.Caption = My.Resources.Interno
                    End Select
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Near
                    oColumn.Width = 200
                    oColumn.Position = 5
                Case "ID_MEMBER_TYPE"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.TIPO_MEMBRO
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.HasValueList = True
                    oColumn.EditType = EditType.DropDownList
                    Dim ResKey As String
                    Dim vcolValueList As GridEXValueListItemCollection
                    vcolValueList = oColumn.ValueList
                    Try
                        ' GetData queries the ANA_MEMBER_TYPE table each time this method runs.
                        ' ID_MEMBER_TYPE becomes each item's stored value and DESCRI its display
                        ' text, and the loop below then rewrites that text.
                        vcolValueList.PopulateValueList(Me.ANA_MEMBER_TYPETableAdapter.GetData(), "ID_MEMBER_TYPE", "DESCRI")
                        Dim vi As GridEXValueListItem
                        For Each vi In vcolValueList
                            ' Each drop-down text from the DESCRI column becomes a resource key:
                            ' spaces become underscores and the result is upper-cased, so "Main
                            ' tenant" is looked up as "MAIN_TENANT". If no resource has that key,
                            ' the item keeps its description.
                            ResKey = UCase(Replace(vi.Text, " ", "_"))
                            vi.Text = If(My.Resources.ResourceManager.GetString(ResKey), vi.Text)
                        Next vi
                    Catch ex As System.Exception
                    End Try
                    ' Position and visibility are set after the Try. The column therefore still
                    ' shows, as an empty drop-down, if loading the list failed.
                    oColumn.Position = 5
                    oColumn.Visible = True
                Case "FIRSTLETTER"
                    oColumn.Caption = My.Resources.LETTERA
                    oColumn.Visible = False
                    oColumn.Width = 30
                    oColumn.Position = 1
                Case "SYSADDR"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Apt_Address
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 120
                    ' EditType NoEdit makes the address read-only in the grid.
                    oColumn.EditType = EditType.NoEdit
                    oColumn.Position = 7
                    ' This assignment runs after Visible = True above, so SYSADDR ends up hidden
                    ' in this layout, with no filter editor.
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
                Case "DESCRI"
                    oColumn.Caption = My.Resources.DESCRI
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 150
                    oColumn.Position = 8
                    oColumn.MaxLength = 50
                    ' DESCRI gets a 50-character limit and a caption but stays hidden here, unlike
                    ' in the badge and apartment grids.
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
                Case Else
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
                    ' Unknown columns are also moved to position 9, behind every configured
                    ' column.
                    oColumn.Position = 9
            End Select
            '' ----------------------------------------------
            '' Setto ordinamento
            '' ----------------------------------------------
            If C2Sort = UCase(oColumn.DataMember) Then
                oColumn.Table.SortKeys.Clear()
                oColumn.Table.SortKeys.Add(oColumn, SortOrder.Ascending)
            End If
        Next oColumn
    End Sub
    ''' <summary>
    ''' Lays out the apartment list. The icon, the read-only address and the description are shown,
    ''' and BLOCK, FLOOR and APT are shown according to the project type. SCS_ADDR, ID_APT_TYPE,
    ''' PUBLIC and MSGTEXT are configured and then hidden with read-only filters.
    ''' </summary>
    Private Sub SetColumn4APT(ByVal C2Sort As String, ByVal ColumnCol As GridEXColumnCollection)
        For Each oColumn As GridEXColumn In ColumnCol
            Select Case UCase(oColumn.DataMember)
                Case "ICON"
                    oColumn.Visible = True
                    oColumn.Width = 30
                    oColumn.Position = 1
                    oColumn.AllowDrag = False
                Case "SYSADDR"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Apt_Address
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 120
                    oColumn.EditType = EditType.NoEdit
                    oColumn.Position = 2
                Case "BLOCK"
                    ' Unlike the badge grid, a BLOCK hidden here also loses its filter editor, so
                    ' rows cannot be filtered on it.
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Complesso
                            oColumn.Visible = True
                        Case Else
                            oColumn.Visible = False
                            oColumn.FilterEditType = FilterEditType.NoEdit
                    End Select
                    oColumn.Caption = My.Resources.Blocco
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 70
                    oColumn.Position = 3
                    oColumn.MaxLength = 10
                Case "FLOOR"
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Complesso
                            oColumn.Visible = True
                        Case Else
                            oColumn.Visible = False
                            oColumn.FilterEditType = FilterEditType.NoEdit
                    End Select
                    oColumn.Caption = My.Resources.Piano
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Position = 4
                    oColumn.Width = 70
                Case "APT"
                    Select Case glID_TYPE_PRJ
                        ' APT is visible for Monofaligliare, Condominiale and Complesso. Any other
                        ' project type value hides it and removes its filter editor.
                        Case enTypePRJ.Monofaligliare, enTypePRJ.Condominiale, enTypePRJ.Complesso
                            oColumn.Visible = True
                        Case Else
                            oColumn.Visible = False
                            oColumn.FilterEditType = FilterEditType.NoEdit
                    End Select
                    oColumn.Caption = My.Resources.Interno
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Position = 5
                    oColumn.Width = 100
                Case "DESCRI"
                    oColumn.Caption = My.Resources.DESCRI
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 150
                    oColumn.Position = 6
                    oColumn.MaxLength = 50
                Case "SCS_ADDR"
                    oColumn.Caption = My.Resources.Ind_SCS
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 90
                    ' The up-down editor accepts whole numbers from 0 to 4000 in steps of 1.
                    ' MaxLength 4 allows the four digits of 4000, the largest value.
                    oColumn.MaxLength = 4
                    oColumn.EditType = EditType.UpDown
                    oColumn.UpDownMinimum = 0
                    oColumn.UpDownMaximum = 4000
                    oColumn.UpDownIncrement = 1
                    oColumn.Position = 7
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
                Case "ID_APT_TYPE"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.TIPOLOGIA
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.HasValueList = True
                    oColumn.EditType = EditType.DropDownList
                    Dim ResKey As String
                    Dim vcolValueList As GridEXValueListItemCollection
                    vcolValueList = oColumn.ValueList
                    Try
                        ' This uses the same resource-key rule as the member types: spaces become
                        ' underscores and the text is upper-cased, and a missing key keeps the
                        ' description. Any failure is swallowed, so the column still becomes a
                        ' drop-down list even if it has no items.
                        vcolValueList.PopulateValueList(Me.ANA_APT_TYPETableAdapter.GetData(), "ID_APT_TYPE", "DESCRI")
                        Dim vi As GridEXValueListItem
                        For Each vi In vcolValueList
                            ResKey = UCase(Replace(vi.Text, " ", "_"))
                            vi.Text = If(My.Resources.ResourceManager.GetString(ResKey), vi.Text)
                        Next vi
                    Catch ex As System.Exception
                    End Try
                    ' The apartment type drop-down is filled but hidden, so its translated items
                    ' only matter if a later step shows the column.
                    oColumn.Position = 8
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
                Case "PUBLIC"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.PUBLICITEM
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Position = 9
                    ' PUBLIC is shown by the earlier assignment and hidden by this later one, so
                    ' it ends hidden.
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
                Case "MSGTEXT"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Messaggio
                    ' MSGTEXT takes its width from AutoSize instead of a fixed number of pixels.
                    oColumn.AutoSize()
                    oColumn.Position = 10
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
                Case Else
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
            End Select
            '' ----------------------------------------------
            '' Setto ordinamento
            '' ----------------------------------------------
            If C2Sort = UCase(oColumn.DataMember) Then
                ' Same sort rule as the other layouts: C2Sort must match the upper-cased
                ' DataMember exactly, and a match replaces all existing sort keys.
                oColumn.Table.SortKeys.Clear()
                oColumn.Table.SortKeys.Add(oColumn, SortOrder.Ascending)
            End If
        Next oColumn
    End Sub
    ''' <summary>
    ''' Lays out the block list. The icon is at 0, BLOCK at 1 and DESCRI at 2, and every other
    ''' column is hidden with no filter editor.
    ''' </summary>
    Private Sub SetColumn4BLOCKS(ByVal C2Sort As String, ByVal ColumnCol As GridEXColumnCollection)
        For Each oColumn As GridEXColumn In ColumnCol
            Select Case UCase(oColumn.DataMember)
                Case "ICON"
                    oColumn.Visible = True
                    oColumn.Width = 30
                    oColumn.Position = 0
                    oColumn.AllowDrag = False
                Case "BLOCK"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Blocco
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 100
                    ' EditType.Default gives the block name the grid's standard editor, so it
                    ' stays editable in this list.
                    oColumn.EditType = EditType.Default
                    oColumn.Position = 1
                Case "DESCRI"
                    oColumn.Caption = My.Resources.DESCRI
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 150
                    oColumn.Position = 2
                    ' The description is limited to 50 characters, the same limit used for DESCRI
                    ' in every layout of this class.
                    oColumn.MaxLength = 50
                Case Else
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
            End Select
            '' ----------------------------------------------
            '' Setto ordinamento
            '' ----------------------------------------------
            If C2Sort = UCase(oColumn.DataMember) Then
                ' A matching C2Sort makes this column the table's only ascending sort key. A
                ' non-matching value leaves the sort unchanged.
                oColumn.Table.SortKeys.Clear()
                oColumn.Table.SortKeys.Add(oColumn, SortOrder.Ascending)
            End If
        Next oColumn
    End Sub
    ''' <summary>
    ''' Lays out the list of blocks with their floors. The icon is at 0, BLOCK at 1, FLOOR at 2 and
    ''' DESCRI at 3, and every other column is hidden.
    ''' </summary>
    Private Sub SetColumn4BLOCKS_FLOORS(ByVal C2Sort As String, ByVal ColumnCol As GridEXColumnCollection)
        For Each oColumn As GridEXColumn In ColumnCol
            Select Case UCase(oColumn.DataMember)
                Case "ICON"
                    oColumn.Visible = True
                    oColumn.Width = 30
                    oColumn.Position = 0
                    oColumn.AllowDrag = False
                Case "BLOCK"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Blocco
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 100
                    oColumn.EditType = EditType.Default
                    oColumn.Position = 1
                Case "FLOOR"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Piano
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 100
                    ' FLOOR is editable with the default editor and visible whatever the project
                    ' type, unlike in the badge and apartment grids.
                    oColumn.EditType = EditType.Default
                    oColumn.Position = 2
                Case "DESCRI"
                    oColumn.Caption = My.Resources.DESCRI
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 150
                    oColumn.Position = 3
                    oColumn.MaxLength = 50
                Case Else
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
            End Select
            '' ----------------------------------------------
            '' Setto ordinamento
            '' ----------------------------------------------
            If C2Sort = UCase(oColumn.DataMember) Then
                ' The same upper-case, exact-match sort rule applies here.
                oColumn.Table.SortKeys.Clear()
                oColumn.Table.SortKeys.Add(oColumn, SortOrder.Ascending)
            End If
        Next oColumn
    End Sub
    ''' <summary>
    ''' Lays out the CDP columns. The icon is at 1, the read-only SYSADDR at 2 under the Ind_Logico
    ''' caption, GRUPPO at 3 and DESCRI at 4. Other columns are hidden.
    ''' </summary>
    Private Sub SetColumn4CDP(ByVal C2Sort As String, ByVal ColumnCol As GridEXColumnCollection)
        For Each oColumn As GridEXColumn In ColumnCol
            Select Case UCase(oColumn.DataMember)
                Case "ICON"
                    oColumn.Visible = True
                    oColumn.Width = 30
                    oColumn.Position = 1
                    oColumn.AllowDrag = False
                Case "SYSADDR"
                    oColumn.Visible = True
                    oColumn.Caption = My.Resources.Ind_Logico
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 120
                    oColumn.EditType = EditType.NoEdit
                    oColumn.Position = 2
                Case "GRUPPO"
                    ' GRUPPO is hidden but still receives a full drop-down of group numbers.
                    oColumn.Visible = False
                    oColumn.Caption = My.Resources.GRUPPO
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 100
                    oColumn.HasValueList = True
                    oColumn.EditType = EditType.DropDownList
                    Dim vcolValueList As GridEXValueListItemCollection
                    vcolValueList = oColumn.ValueList
                    Dim groupItem As GridEXValueListItem
                    Dim groupNo As Integer
                    ' The loop adds 21 items with values 0 through 20. The item for 7, for
                    ' example, shows the GRUPPO text, a space and "7", and stores 7. There is no
                    ' Try here, so an exception from Add reaches the caller and stops the
                    ' remaining column setup.
                    For groupNo = 0 To 20 Step 1
                        groupItem = New GridEXValueListItem
                        groupItem.Text = My.Resources.GRUPPO & " " & groupNo
                        groupItem.Value = groupNo
                        vcolValueList.Add(groupItem)
                    Next
                    oColumn.Position = 3
                    ' The filter editor is turned off for GRUPPO even though the column has a
                    ' value list.
                    oColumn.FilterEditType = FilterEditType.NoEdit
                Case "DESCRI"
                    oColumn.Caption = My.Resources.DESCRI
                    oColumn.HeaderAlignment = TextAlignment.Center
                    oColumn.TextAlignment = TextAlignment.Far
                    oColumn.Width = 150
                    oColumn.MaxLength = 50
                    oColumn.Position = 4
                Case Else
                    oColumn.Visible = False
                    oColumn.FilterEditType = FilterEditType.NoEdit
            End Select
            '' ----------------------------------------------
            '' Setto ordinamento
            '' ----------------------------------------------
            If C2Sort = UCase(oColumn.DataMember) Then
                ' As in the other layouts, an upper-case C2Sort equal to this DataMember clears
                ' the sort keys and sorts ascending on this column.
                oColumn.Table.SortKeys.Clear()
                oColumn.Table.SortKeys.Add(oColumn, SortOrder.Ascending)
            End If
        Next oColumn
    End Sub

#End Region

End Class
