' Member maintenance and badge lookup for the main form. Deleting a member removes its apartment
' link, its badges with their function rows, and the member itself, then closes the gap in the
' INDEX numbering of the other members of that apartment. GetConfigDB loads the project type into
' globals and the status bar. SetColumn4MemberByAPT later reads that type to decide which address
' columns to show, so it must run first. ValidateBadgeRead uses the current view in lcCurView to
' turn a scanned badge code into an apartment address or a member, then filters grdView to it.
Imports AlreRia.ModGen
Imports Janus.Windows.GridEX.EditControls
Imports System.Deployment.Application
Imports Janus.Windows.GridEX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Member Manager"

    ''' <summary>
    ''' Select with a Nothing filter returns all current rows of ANA_APT ordered by SortString,
    ''' which uses DataTable sort syntax such as a column name followed by ASC or DESC. An empty
    ''' table gives a zero-length array and skips the loop.
    ''' </summary>
    Private Sub MakeAptCol2Sort(ds As DataRub, SortString As String)

        Dim Foundrows() As DataRow

        Foundrows = ds.ANA_APT.Select(Nothing, SortString)

        If Foundrows.Length > 0 Then
            For Each dr As DataRow In Foundrows
            Next
        End If

    End Sub


#End Region

#Region "Member movement"


    ''' <summary>
    ''' Cancella un Membro da Permanente
    ''' </summary>
    Private Sub DeleteID_MEMBER(ID_MEMBER As Guid, ID_APT As Guid)
        ' Badge keys are read with CStr, so a badge row whose ID_BADGE is DBNull throws and lands
        ' in the Catch below.
        Dim ID_BADGE As String

        ' A failing step stops the deletes and the renumbering, and is reported.
        Try
            ' Cerca Indice prima della cancellazione cosi' salva a che punto della sequenza si lavora
            Dim OldIndex As Integer = ANA_MEMBERTableAdapter.GetIndex4Member(ID_MEMBER)

            'cancella appartenenza APT
            AsS_MEMBER_APTTableAdapter.Delete4ID_MEMBER(ID_MEMBER)

            'GetBadge
            Dim memberBadges As DataRub.ASS_MEMBER_BADGEDataTable = AsS_MEMBER_BADGETableAdapter.GetDataByID_MEMBER(ID_MEMBER)

            ' For each badge, the function rows that point at it are removed before the badge
            ' itself. A member with no badges goes straight to the link and member deletes.
            If memberBadges.Rows.Count > 0 Then
                For Each badgeRow As DataRow In memberBadges.Rows
                    'Update Current Badge
                    ID_BADGE = CStr(badgeRow("ID_BADGE"))
                    'Cancella accessi

                    AsS_BADGE_FUNCTIONTableAdapter.Delete4ID_BADGE(ID_BADGE)

                    ' Cancella Tessera
                    AnA_BADGE4INSERTTableAdapter.Delete4ID_BADGE(ID_BADGE)
                Next
            End If
            'Cancella Membro
            AsS_MEMBER_BADGETableAdapter.Delete4ID_MEMBER(ID_MEMBER)
            ' The member row is deleted only after every row shown here that refers to it by
            ' ID_MEMBER. Renumbering then runs with the index saved before any delete.
            ANA_MEMBERTableAdapter.Delete4ID_MEMBER(ID_MEMBER)

            'ReEnum Member
            ReEnumIndexFromDeleteMinus(ID_APT, ID_MEMBER, OldIndex)
        Catch ex As Exception
            ' Nothing in this method undoes deletes that succeeded before the failure. The message
            ' joins the resource text and the exception message on separate lines.
            MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
        End Try

    End Sub

    ''' <summary>
    ''' Every row that GetDataByIndex returns for OldINDEX in apartment ID_APT has its INDEX lowered
    ''' by one and is saved one row at a time, except the row of ID_MEMBER. For example, if index 3
    ''' is deleted and the query returns the members at 4 and 5, they become 3 and 4. CShort throws
    ''' OverflowException above 32767. NoReloadData lets a caller doing several steps skip the
    ''' refill of DataRub.ANA_MEMBER.
    ''' </summary>
    Private Sub ReEnumIndexFromDeleteMinus(ID_APT As Guid, ID_MEMBER As Guid, OldINDEX As Integer, Optional NoReloadData As Boolean = False)

        Dim MemberDT As DataRub.ANA_MEMBERDataTable = ANA_MEMBERTableAdapter.GetDataByIndex(CShort(OldINDEX), ID_APT)

        If MemberDT.Rows.Count > 0 Then
            For Each MemberDTrow As DataRow In MemberDT.Rows
                If CType(MemberDTrow("ID_MEMBER"), Guid) <> ID_MEMBER Then ' Se fosse lo stesso deve uscire perchè eliminato
                    ' The row value is an Object, so -= relies on late binding and needs a numeric
                    ' INDEX value.
                    MemberDTrow("INDEX") -= 1
                    ANA_MEMBERTableAdapter.Update(MemberDTrow)
                End If
            Next
            ' The refill runs only when at least one row came back. It refreshes the bound table
            ' so the grid shows the new numbers.
            If Not NoReloadData Then ANA_MEMBERTableAdapter.FillBy(DataRub.ANA_MEMBER, ID_APT)
        End If

    End Sub

    ''' <summary>
    ''' Same walk as ReEnumIndexFromDeleteMinus but adding one instead. Returned members at 3 and 4
    ''' become 4 and 5, and the row of ID_MEMBER is left unchanged.
    ''' </summary>
    Private Sub ReEnumIndexFromDeletePlus(ID_APT As Guid, ID_MEMBER As Guid, OldINDEX As Integer, Optional NoReloadData As Boolean = False)

        Dim MemberDT As DataRub.ANA_MEMBERDataTable = ANA_MEMBERTableAdapter.GetDataByIndex(CShort(OldINDEX), ID_APT)

        If MemberDT.Rows.Count > 0 Then

            For Each MemberDTrow As DataRow In MemberDT.Rows
                If CType(MemberDTrow("ID_MEMBER"), Guid) <> ID_MEMBER Then ' Se fosse lo stesso deve uscire perchè eliminato
                    MemberDTrow("INDEX") += 1
                    ANA_MEMBERTableAdapter.Update(MemberDTrow)
                End If
            Next
            If Not NoReloadData Then ANA_MEMBERTableAdapter.FillBy(DataRub.ANA_MEMBER, ID_APT)
        End If

    End Sub


#Region "Badge Reader"

    ''' <summary>
    ''' DESCRI starts empty, so a type and subtype pair that no case matches writes empty text to
    ''' the type panel.
    ''' </summary>
    Public Sub GetConfigDB()
        Dim DESCRI As String = ""

        Dim configDT As DataTable = AnA_CONFIGTableAdapter.GetData()

        If configDT.Rows.Count > 0 Then
            ' Each config row overwrites the three globals, so with several rows the last one
            ' wins. With no rows, the globals keep whatever values they held before.
            For Each configRow As DataRow In configDT.Rows
                ' A DBNull in ID_TYPE, ID_SUBTYPE or DESCRI makes the conversion throw. Nothing
                ' here catches it, so it reaches the caller.
                glID_TYPE_PRJ = CType(configRow.Item("ID_TYPE"), ModGen.enTypePRJ)
                glID_SUBTYPE_PRJ = CInt(configRow.Item("ID_SUBTYPE"))
                glNAME_PRJ = CStr(configRow.Item("DESCRI"))
            Next
        End If

        ' Complesso with subtype Alfanumerico gives MULTI_FAMILY_BLOCK_ALPHA. Complesso with any
        ' subtype other than the two listed leaves DESCRI empty.
        Select Case glID_TYPE_PRJ
            Case ModGen.enTypePRJ.Complesso
                Select Case glID_SUBTYPE_PRJ
                    Case ModGen.enSubTypePRJ.Numerico
                        DESCRI = My.Resources.MULTI_FAMILY_BLOCK_NUM
                    Case ModGen.enSubTypePRJ.Alfanumerico
                        DESCRI = My.Resources.MULTI_FAMILY_BLOCK_ALPHA
                End Select
            Case ModGen.enTypePRJ.Condominiale
                DESCRI = My.Resources.MULTI_FAMILY_APT
            Case ModGen.enTypePRJ.Monofaligliare
                DESCRI = My.Resources.SINGLE_FAMILY
        End Select

        'Write to UISTATUS
        uisbMainForm.Panels("pnpTypePrj").Text = DESCRI
        ' The project name is shown after the PRJNAME resource text and a single space.
        uisbMainForm.Panels("pnlDescriPrj").Text = My.Resources.PRJNAME & " " & glNAME_PRJ

    End Sub

    ''' <summary>
    ''' Questa funzione cerca nel database senza l'utilizzo del filtro, il record corrispondente e poi imposta il filtro sul campo Sysaddr
    ''' </summary>
    ''' <param name="SN">Codice da cercare</param>
    ''' <returns>false se non è trovato</returns>
    Public Function ValidateBadgeRead(SN As String) As Boolean
        ' MemberID is used only by the member-based views, and sysaddr only by the apartment-based
        ' views.
        Dim MemberID As Guid
        Dim sysaddr As Long

        ' glSN_OUT is cleared on every call, whether or not a match is found.
        glSN_OUT = ""


        ' BUG 289 non può cercare senza RemoveFilter
        If Not IsNothing(grdView.RootTable) AndAlso Not IsNothing(grdView.RootTable.FilterCondition) Then grdView.RootTable.FilterCondition = Nothing

        ' Any exception returns False, the same result as no match. Because the filter was cleared
        ' above, every False return leaves grdView unfiltered.
        Try
            ' The current view decides the match. Apartment views filter on the apartment SYSADDR,
            ' and the member views filter on the ID_MEMBER that owns the badge.
            Select Case lcCurView
                Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD, CurView.vAPP_BLOCCO
                    ' The badge is resolved to its apartment address, and the grid is then
                    ' narrowed to that address. A badge of no apartment's member is not found.
                    Dim AptSysAddr As Object = ANA_APTTableAdapter.GetSysAddrFromID_BADGE(SN)
                    ' The lookup returns an Object. Both Nothing and DBNull mean no apartment
                    ' address was found for the code.
                    If IsNothing(AptSysAddr) OrElse IsDBNull(AptSysAddr) Then Return False
                    ' The Object is converted to Long implicitly, which needs Option Strict Off.
                    sysaddr = AptSysAddr
                    grdView.RootTable.FilterCondition = Nothing
                    Dim column As GridEXColumn = grdView.RootTable.Columns("SYSADDR")
                    Dim condition As GridEXFilterCondition = New GridEXFilterCondition(column, ConditionOperator.Equal, sysaddr)
                    MakeOperator4Filter(FilterEditor1, "SYSADDR")

                    ' In this branch Find moves to the first matching row before the filter is
                    ' applied. The member branch applies the filter first and then calls Find.
                    grdView.Find(column, ConditionOperator.Equal, sysaddr)
                    grdView.RootTable.FilterCondition = condition
                    FilterEditor1.Visible = False
                    Return True

                Case CurView.vMEMBER_ALFABETICO, CurView.vMEMBER_GROUP_APT
                    ' The badge is resolved to its member, and only that member's rows remain
                    ' visible. A badge of no member is not found.
                    MemberID = AsS_MEMBER_BADGETableAdapter.GetMemberFromBadge(SN)
                    ' Guid.Empty is how the lookup reports that no member owns the badge.
                    If MemberID = Guid.Empty Then Return False


                    grdView.RootTable.FilterCondition = Nothing

                    Dim CurColumnMember As GridEXColumn = grdView.RootTable.Columns("ID_MEMBER")
                    Dim CurConditionMember As GridEXFilterCondition = _
                        New GridEXFilterCondition(CurColumnMember, ConditionOperator.Equal, MemberID)

                    grdView.RootTable.FilterCondition = CurConditionMember
                    FilterEditor1.Visible = False

                    grdView.Find(CurColumnMember, ConditionOperator.Equal, MemberID)

                    Return True

                ' This view filters on ID_MEMBER like the member views. It has no second clear
                ' because the filter was already cleared on entry.
                Case CurView.vAPP_ALFABETICO
                    MemberID = AsS_MEMBER_BADGETableAdapter.GetMemberFromBadge(SN)
                    If MemberID = Guid.Empty Then Return False

                    Dim CurColumnMember As GridEXColumn = grdView.RootTable.Columns("ID_MEMBER")
                    Dim CurConditionMember As GridEXFilterCondition = _
                        New GridEXFilterCondition(CurColumnMember, ConditionOperator.Equal, MemberID)
                    grdView.RootTable.FilterCondition = CurConditionMember
                    grdView.Find(CurColumnMember, ConditionOperator.Equal, MemberID)
                    FilterEditor1.Visible = False
                    Return True

                ' Any other view cannot resolve a badge and returns False with the grid left
                ' unfiltered.
                Case Else
                    Return False

            End Select

        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region


#Region "GridEX custom"

    ''' <summary>
    ''' Each column is matched by its upper-cased DataMember and given its visibility, caption,
    ''' width and position. Unknown columns are hidden and removed from the filter editor. C2Sort is
    ''' compared with the upper-cased DataMember, so it must be upper case: "SURNAME" sorts by
    ''' surname, while "Surname" matches nothing and leaves the sort keys as they were. With UseGuid
    ''' set, INDEX becomes a visible combo of positions for the apartment GUID_APT.
    ''' </summary>
    Private Sub SetColumn4Member(C2Sort As String, ColumnCol As Janus.Windows.GridEX.GridEXColumnCollection, GUID_APT As Guid, UseGuid As Boolean)

        For Each GcolCurr As Janus.Windows.GridEX.GridEXColumn In ColumnCol
            Select Case UCase(GcolCurr.DataMember)
                Case "SPLIT" 'nome splitter colonne
                    GcolCurr.Visible = True
                    GcolCurr.Width = 80
                    GcolCurr.Position = 1
                    GcolCurr.AllowDrag = False

                Case "JOIN" 'nome splitter colonne
                    GcolCurr.Visible = True
                    GcolCurr.Width = 80
                    GcolCurr.Position = 1
                    GcolCurr.AllowDrag = False

                Case "ICON"
                    GcolCurr.Visible = True
                    GcolCurr.Width = 30
                    GcolCurr.Position = 1
                    GcolCurr.AllowDrag = False

                Case "SURNAME"  'cognome
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.Cognome
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.Width = 200

                    GcolCurr.Position = 2

                Case "TITLE"   'titolo
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.Titolo ' "Titolo"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Width = 80

                    GcolCurr.Position = 2

                Case "NAME"   'nome
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.Nome ' "Nome"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Width = 200

                    GcolCurr.Position = 3

                Case "ID_MEMBER_TYPE"

                    ' The member type column shows only on the grid named grdView, compared
                    ' without regard to case. Every other grid hides it but still gets the combo.
                    If UCase(ColumnCol.GridEX.Name) = "GRDVIEW" Then
                        GcolCurr.Visible = True
                    Else
                        GcolCurr.Visible = False
                    End If

                    GcolCurr.Caption = My.Resources.TIPO_MEMBRO '"Tipo membro"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.HasValueList = True
                    GcolCurr.EditType = EditType.Combo

                    Dim gvlItems As GridEXValueListItemCollection = GcolCurr.ValueList
                    Dim ResKey As String

                    ' A failure while loading or translating the value list is swallowed, and the
                    ' column keeps whatever items it already has.
                    Try

                        ' Each description loaded from the database is turned into a resource key
                        ' by replacing spaces with underscores and upper-casing it. For example,
                        ' "head of family" becomes "HEAD_OF_FAMILY". For a key ResourceManager does
                        ' not know, the item keeps its description.
                        gvlItems.PopulateValueList(ANA_MEMBER_TYPETableAdapter.GetData, "ID_MEMBER_TYPE", "DESCRI")
                        For Each itmCbo As GridEXValueListItem In gvlItems
                            ResKey = UCase(Replace(itmCbo.Text, " ", "_"))
                            itmCbo.Text = If(My.Resources.ResourceManager.GetString(ResKey), itmCbo.Text)
                        Next
                    Catch ex As Exception

                    End Try

                    GcolCurr.Position = 5

                Case "INDEX"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.Position = 7
                    GcolCurr.Width = 80
                    If UseGuid Then
                        ' With MaxIndex 4 the combo offers 1, 2, 3 and 4, each with the same value
                        ' and text. When MaxIndex is below 1, no combo is built but the column is
                        ' still made visible.
                        Dim MaxIndex As Integer = ANA_MEMBERTableAdapter.GetMaxIndex(GUID_APT)
                        If MaxIndex >= 1 Then
                            Try
                                GcolCurr.EditType = EditType.Combo
                                GcolCurr.HasValueList = True
                                Dim gvlItems As GridEXValueListItemCollection = GcolCurr.ValueList
                                Dim ItemAdds As GridEXValueListItem


                                For i As Integer = 1 To MaxIndex
                                    ItemAdds = New GridEXValueListItem
                                    ItemAdds.Value = i
                                    ItemAdds.Text = i
                                    gvlItems.Add(ItemAdds)
                                Next i
                            Catch ex As Exception

                            End Try
                        End If
                        GcolCurr.Visible = True

                    Else
                        ' Without an apartment GUID the INDEX column is hidden and read-only.
                        GcolCurr.EditType = EditType.NoEdit
                        GcolCurr.Visible = False
                    End If

                    ' In both cases INDEX is kept out of the filter editor.
                    GcolCurr.FilterEditType = FilterEditType.NoEdit

                Case "PUBLIC"
                    GcolCurr.Visible = False
                    GcolCurr.Caption = My.Resources.PUBLICITEM '"Pubblico"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.Position = 6
                    GcolCurr.FilterEditType = FilterEditType.NoEdit

                Case "FIRSTLETTER"
                    GcolCurr.Caption = My.Resources.LETTERA '"Lettera"
                    GcolCurr.Visible = False

                    GcolCurr.Width = 30

                    GcolCurr.Position = 1

                    GcolCurr.FilterEditType = FilterEditType.NoEdit

                Case Else
                    GcolCurr.Visible = False
                    GcolCurr.FilterEditType = FilterEditType.NoEdit

            End Select

            ' Only a column whose name matches C2Sort replaces the table's sort keys, as a single
            ' ascending key.
            If C2Sort = UCase(GcolCurr.DataMember) Then
                GcolCurr.Table.SortKeys.Clear()
                GcolCurr.Table.SortKeys.Add(GcolCurr, Janus.Windows.GridEX.SortOrder.Ascending)
            End If

        Next

    End Sub


    ''' <summary>
    ''' Sets up the members-by-apartment grid. Unlike SetColumn4Member it has no split, join or
    ''' index combo, INDEX is always hidden, and it adds address columns. BLOCK and FLOOR show only
    ''' for Complesso projects. APT shows for Condominiale and Complesso. Any other type hides these
    ''' columns and removes them from the filter editor, so glID_TYPE_PRJ must already be loaded by
    ''' GetConfigDB.
    ''' </summary>
    Private Sub SetColumn4MemberByAPT(C2Sort As String, ColumnCol As Janus.Windows.GridEX.GridEXColumnCollection)

        For Each GcolCurr As Janus.Windows.GridEX.GridEXColumn In ColumnCol
            Select Case UCase(GcolCurr.DataMember)
                Case "ICON"
                    GcolCurr.Visible = True
                    GcolCurr.Width = 30
                    GcolCurr.Position = 1
                    GcolCurr.AllowDrag = False

                Case "SURNAME"  'cognome
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.Cognome
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.Width = 200

                    GcolCurr.Position = 2

                Case "TITLE"   'titolo
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.Titolo ' "Titolo"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Width = 80

                    GcolCurr.Position = 2

                Case "NAME"   'nome
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.Nome ' "Nome"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Width = 200

                    GcolCurr.Position = 3

                Case "ID_MEMBER_TYPE"
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.TIPO_MEMBRO
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.HasValueList = True
                    GcolCurr.EditType = EditType.Combo

                    Dim gvlItems As GridEXValueListItemCollection = GcolCurr.ValueList
                    Dim ResKey As String

                    Try

                        ' Same key scheme as in SetColumn4Member: spaces become underscores and
                        ' the text is upper-cased. A key the resources do not know keeps the
                        ' database description.
                        gvlItems.PopulateValueList(ANA_MEMBER_TYPETableAdapter.GetData, "ID_MEMBER_TYPE", "DESCRI")
                        For Each itmCbo As GridEXValueListItem In gvlItems
                            ResKey = UCase(Replace(itmCbo.Text, " ", "_"))
                            itmCbo.Text = If(My.Resources.ResourceManager.GetString(ResKey), itmCbo.Text)
                        Next
                    Catch ex As Exception

                    End Try

                    GcolCurr.Position = 5

                Case "INDEX"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.Position = 7
                    GcolCurr.Width = 80
                    GcolCurr.Visible = False
                    GcolCurr.FilterEditType = FilterEditType.NoEdit

                Case "PUBLIC"
                    GcolCurr.Visible = False
                    GcolCurr.Caption = My.Resources.PUBLICITEM '"Pubblico"
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far
                    GcolCurr.Position = 6
                    GcolCurr.FilterEditType = FilterEditType.NoEdit

                Case "FIRSTLETTER"
                    GcolCurr.Caption = My.Resources.LETTERA
                    GcolCurr.Visible = False

                    GcolCurr.Width = 30
                    GcolCurr.Position = 1

                    GcolCurr.FilterEditType = FilterEditType.NoEdit

                ' For Complesso the block column stays in the filter editor. Otherwise it is
                ' hidden and removed from it.
                Case "BLOCK"
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Complesso
                            GcolCurr.Visible = True
                        Case Else
                            GcolCurr.Visible = False
                            GcolCurr.FilterEditType = FilterEditType.NoEdit
                    End Select

                    GcolCurr.Caption = My.Resources.Blocco
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Width = 70

                    GcolCurr.Position = 6
                    ' Typed block values are limited to 10 characters.
                    GcolCurr.MaxLength = 10

                Case "FLOOR"
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Complesso
                            GcolCurr.Visible = True
                        Case Else
                            GcolCurr.Visible = False
                            GcolCurr.FilterEditType = FilterEditType.NoEdit
                    End Select

                    GcolCurr.Caption = My.Resources.Piano
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Position = 7
                    GcolCurr.Width = 70

                Case "APT"
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Condominiale, enTypePRJ.Complesso
                            GcolCurr.Visible = True
                        Case Else
                            GcolCurr.Visible = False
                            GcolCurr.FilterEditType = FilterEditType.NoEdit
                    End Select

                    GcolCurr.Caption = My.Resources.Interno
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Position = 8
                    GcolCurr.Width = 100

                ' The apartment address column is visible for every project type and is edited as
                ' plain text.
                Case "SYSADDR"
                    GcolCurr.Visible = True
                    GcolCurr.Caption = My.Resources.Apt_Address
                    GcolCurr.HeaderAlignment = TextAlignment.Center
                    GcolCurr.TextAlignment = TextAlignment.Far

                    GcolCurr.Width = 120
                    GcolCurr.EditType = EditType.TextBox

                Case Else
                    GcolCurr.Visible = False
                    GcolCurr.FilterEditType = FilterEditType.NoEdit

            End Select

            ' As in SetColumn4Member, C2Sort must be upper case to match, and a match leaves that
            ' column as the only ascending sort key.
            If C2Sort = UCase(GcolCurr.DataMember) Then
                GcolCurr.Table.SortKeys.Clear()
                GcolCurr.Table.SortKeys.Add(GcolCurr, Janus.Windows.GridEX.SortOrder.Ascending)
            End If
        Next

    End Sub


#End Region


#Region "Utilities"

#End Region

#End Region

End Class
