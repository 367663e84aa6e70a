' Part of the main form: it shows or hides the filter controls for the current view, runs the
' toolbar commands for badges, the project, member listing and database export, and handles the
' events of the main grid and of the two filter editors. lcCurView picks the branch in most
' handlers, so the same grid event acts differently per view. lcFLLoad works as a guard. The cell
' and record update handlers set it while they run, and the selection handler skips while it is
' set. Several handlers read the Guid in column 0 of the current grid row and pass it to
' LoadDetail to refresh the detail area.
Imports Janus.Windows.GridEX
Imports System.IO.File
Imports Janus.Windows.FilterEditor
Imports Janus.Windows.UI.CommandBars


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every branch below, including both Else paths, sets the same nine command items:
    ''' FBadgeFunction, FAdmin, FSN, Freset, FSurname, FDescri, FBPI, FSysAddr and FBadge. An item
    ''' added later must be set in each branch; otherwise it keeps whatever visibility the previous
    ''' view left on it.
    ''' </summary>
    Private Sub BuildFilter()
        ' When fActive is checked, FilterEditor1 is shown and the items are chosen by lcCurView.
        ' When it is not checked, the editor and all nine items are hidden.
        If fActive.Checked = Janus.Windows.UI.InheritableBoolean.True Then
            FilterEditor1.Visible = True

            Select Case lcCurView
                Case CurView.vAPP_BLOCCO
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.True
                    ' FBPI is shown only when the project type is Condominiale or Complesso. For
                    ' any other project type it is hidden, even though this view otherwise offers
                    ' the address-related filters.
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Condominiale, enTypePRJ.Complesso
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Case Else
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    End Select
                ' The alphabetical apartment view offers surname and badge filters. Description,
                ' system address and FBPI stay hidden whatever the project type.
                Case CurView.vAPP_ALFABETICO
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.True
                Case CurView.vAPP_SYSADDRESS
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.True
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Condominiale, enTypePRJ.Complesso
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Case Else
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    End Select
                Case CurView.vAPP_CARD
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.True
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Condominiale, enTypePRJ.Complesso
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Case Else
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    End Select
                ' Both the CDP and PE address views hide FBadge and FBPI, unlike the apartment
                ' address view, which shows them.
                Case CurView.vCDP_SYSADDRESS
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.False
                Case CurView.vPE_SYSADDRESS
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.False
                ' The two member views share one setup: surname and badge filters are shown, the
                ' rest are hidden.
                Case CurView.vMEMBER_ALFABETICO, CurView.vMEMBER_GROUP_APT
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.False
                ' The badge views are the only ones that show FBadgeFunction, FAdmin and FSN. The
                ' serial-number view further down also hides FBPI for every project type.
                Case CurView.vBADGE_FUNCTION
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.True
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Condominiale, enTypePRJ.Complesso
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Case Else
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    End Select
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.False

                Case CurView.vBADGE_LOGIC_ADDR, CurView.vBADGE_SYS_ADDR
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.True
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Select Case glID_TYPE_PRJ
                        Case enTypePRJ.Condominiale, enTypePRJ.Complesso
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Case Else
                            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    End Select
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.False
                Case CurView.vBADGE_SERIAL_NUMBER
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.True
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.True
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.False
                ' Views not listed here, such as vBLOCKS_DESCRI, hide every item, Freset included.
                ' FilterEditor1 stays visible, because it was already set to True before the
                ' Select.
                Case Else
                    FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
                    Freset.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FDescri.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.False
                    FBadge.Visible = Janus.Windows.UI.InheritableBoolean.False
            End Select
        Else

            FilterEditor1.Visible = False
            FBadgeFunction.Visible = Janus.Windows.UI.InheritableBoolean.False
            FAdmin.Visible = Janus.Windows.UI.InheritableBoolean.False
            FSN.Visible = Janus.Windows.UI.InheritableBoolean.False
            Freset.Visible = Janus.Windows.UI.InheritableBoolean.False
            FSurname.Visible = Janus.Windows.UI.InheritableBoolean.False
            FDescri.Visible = Janus.Windows.UI.InheritableBoolean.False
            FBPI.Visible = Janus.Windows.UI.InheritableBoolean.False
            FSysAddr.Visible = Janus.Windows.UI.InheritableBoolean.False
            FBadge.Visible = Janus.Windows.UI.InheritableBoolean.False
        End If

    End Sub
    ''' <summary>
    ''' Copies the checked state of FilterDetail onto the visibility of FilterEditor2, the
    ''' detail-side filter editor.
    ''' </summary>
    Private Sub BuildFilterDetail()
        If FilterDetail.Checked = Janus.Windows.UI.InheritableBoolean.True Then
            FilterEditor2.Visible = True
        Else
            FilterEditor2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the badge reading dialog modally and disposes it once it closes. It then reloads the
    ''' detail of the row that is still current, so the detail reflects what the dialog did.
    ''' </summary>
    Private Sub NewBadge_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles NewBadge.Click
        Dim lcRowKey As Guid

        ' lcNoInsert is set before ShowDialog so the dialog already has the value when it loads.
        frmReadBadge.lcNoInsert = False
        SetRight2Left(frmReadBadge)
        frmReadBadge.ShowDialog()
        frmReadBadge.Dispose()

        If Not (grdView.CurrentRow Is Nothing) Then
            ' Column 0 of the main grid holds the record key as a Guid; the same read is repeated
            ' in the member toggles and in SelectionChanged.
            lcRowKey = grdView.CurrentRow.Cells(0).Value
            If lcRowKey.ToString <> "" Then
                LoadDetail(lcRowKey)
            End If
        End If
    End Sub

    ''' <summary>
    ''' LoadData runs before ShowDialog so the project form is filled before the user sees it. The
    ''' form is disposed after the modal session ends.
    ''' </summary>
    Private Sub cmdEditPrj_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdEditPrj.Click
        SetRight2Left(frmNewPrj)
        frmNewPrj.LoadData()
        frmNewPrj.ShowDialog()
        frmNewPrj.Dispose()
    End Sub

    ''' <summary>
    ''' cmdAllMembers and cmdMemberAss1 act as a pair of exclusive options. Clicking the one already
    ''' checked does nothing. Clicking the other checks it, unchecks its partner and reloads the
    ''' detail of the current row.
    ''' </summary>
    Private Sub cmdAllMembers_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdAllMembers.Click
        Dim lcRowKey As Guid
        If cmdAllMembers.Checked = Janus.Windows.UI.InheritableBoolean.False Then
            ' From here on, a failing statement is skipped and the next one runs. For example, if
            ' Cells(0) does not convert to a Guid, the assignment is skipped and LoadDetail still
            ' runs with the previous lcRowKey value.
            On Error Resume Next

            cmdAllMembers.Checked = Janus.Windows.UI.InheritableBoolean.True
            cmdMemberAss1.Checked = Janus.Windows.UI.InheritableBoolean.False
            ' A negative RowIndex is skipped, so LoadDetail only runs for a row with a
            ' non-negative index.
            If Not (grdView.CurrentRow Is Nothing) AndAlso grdView.CurrentRow.RowIndex >= 0 Then
                lcRowKey = grdView.CurrentRow.Cells(0).Value
                If lcRowKey.ToString <> "" Then
                    LoadDetail(lcRowKey)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of cmdAllMembers_Click: it checks cmdMemberAss1, unchecks cmdAllMembers and reloads
    ''' the detail. It runs only when cmdMemberAss1 is not already checked.
    ''' </summary>
    Private Sub cmdMemberAss_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdMemberAss.Click
        Dim lcRowKey As Guid
        If cmdMemberAss1.Checked = Janus.Windows.UI.InheritableBoolean.False Then

            ' As in cmdAllMembers_Click, each statement that fails from here on is skipped and the
            ' next one runs.
            On Error Resume Next

            cmdMemberAss1.Checked = Janus.Windows.UI.InheritableBoolean.True
            cmdAllMembers.Checked = Janus.Windows.UI.InheritableBoolean.False

            If Not (grdView.CurrentRow Is Nothing) AndAlso grdView.CurrentRow.RowIndex >= 0 Then
                lcRowKey = grdView.CurrentRow.Cells(0).Value
                If lcRowKey.ToString <> "" Then
                    LoadDetail(lcRowKey)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for a .zip target starting in glPathExport, then calls ExportDB with the chosen path.
    ''' </summary>
    Private Sub CmdExpDB_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles CmdExpDB.Click
        Dim lcfile As String

        ' FileName is cleared first, so a cancelled dialog leaves it empty. The check on lcfile
        ' below then skips the export without looking at the ShowDialog result.
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "File zip|*.zip"

        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.Title = My.Resources.EXPORT
        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.InitialDirectory = glPathExport
        SaveFileDialog1.ShowDialog()
        lcfile = SaveFileDialog1.FileName
        If lcfile <> "" Then
            ' Any exception thrown by ExportDB is caught and discarded, so the handler returns
            ' normally with no message.
            Try
                ExportDB(lcfile)
            Catch ex As Exception
            End Try
        End If

    End Sub


    ''' <summary>
    ''' When the condition in FilterEditor1 changes, its field key is passed to MakeOperator4Filter
    ''' together with the editor.
    ''' </summary>
    Private Sub FilterEditor1_FilterConditionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterEditor1.FilterConditionChanged
        Dim lcKeyFilter As String

        ' If FilterCondition or its Field is Nothing, the assignment fails and is skipped, leaving
        ' lcKeyFilter as Nothing. In Visual Basic, Nothing compares equal to "", so
        ' MakeOperator4Filter is not called in that case.
        On Error Resume Next
        lcKeyFilter = FilterEditor1.FilterCondition.Field.Key

        If lcKeyFilter <> "" Then
            MakeOperator4Filter(FilterEditor1, lcKeyFilter)
        End If
    End Sub

    ''' <summary>
    ''' Same handling as FilterEditor1_FilterConditionChanged, applied to the detail filter editor
    ''' FilterEditor2.
    ''' </summary>
    Private Sub FilterEditor2_FilterConditionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterEditor2.FilterConditionChanged
        Dim lcKeyFilter As String

        On Error Resume Next
        lcKeyFilter = FilterEditor2.FilterCondition.Field.Key

        If lcKeyFilter <> "" Then
            MakeOperator4Filter(FilterEditor2, lcKeyFilter)
        End If
    End Sub

    ''' <summary>
    ''' Deleting rows in the grid commits the change at once through CommitChangeView, with no
    ''' per-row validation.
    ''' </summary>
    Private Sub grdView_RecordsDeleted(sender As Object, e As System.EventArgs) Handles grdView.RecordsDeleted
        CommitChangeView()
    End Sub

    Private Sub grdView_BackgroundImageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdView.BackgroundImageChanged

    End Sub

    ''' <summary>
    ''' Reloads the detail for the newly selected row, but only in the apartment card, apartment
    ''' address and member views. Nothing happens while lcFLLoad is True, so moving between rows
    ''' during an update in UpdatingCell or UpdatingRecord does not trigger a detail reload.
    ''' </summary>
    Private Sub grdView_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdView.SelectionChanged
        Dim lcRowKey As Guid
        If lcFLLoad = False Then
            ' Exceptions thrown inside, including from LoadDetail, are caught and discarded, so
            ' selection changes never show an error.
            Try
                Select Case lcCurView
                    Case CurView.vAPP_CARD, CurView.vAPP_SYSADDRESS, CurView.vMEMBER_ALFABETICO, CurView.vMEMBER_GROUP_APT
                        ' No current row, as when a filter leaves the grid empty, or Position -1
                        ' means no data row is selected. The detail grid's structure is then
                        ' cleared, so it does not go on showing the rows of the previously
                        ' selected record.
                        If grdView.CurrentRow Is Nothing OrElse grdView.CurrentRow.Position = -1 Then
                            grdDetail.Enabled = False
                            grdDetail.ClearStructure()
                            grdDetail.Enabled = True
                            Exit Sub
                        End If
                        ' The detail grid is enabled again on this path as well, since the no-row
                        ' branch above may not run.
                        grdDetail.Enabled = True

                        If Not (grdView.CurrentRow Is Nothing) Then
                            lcRowKey = grdView.CurrentRow.Cells(0).Value
                            If lcRowKey.ToString <> "" Then
                                LoadDetail(lcRowKey)
                            End If
                        End If
                    ' The CDP address view and the views listed on the next case are named but
                    ' take no action. Other views, not named at all, also do nothing.
                    Case CurView.vCDP_SYSADDRESS
                    Case CurView.vPE_SYSADDRESS, CurView.vAPP_ALFABETICO, CurView.vAPP_BLOCCO

                End Select

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checks a typed SYSADDR value against an inclusive range that depends on the view. A null or
    ''' out-of-range value shows a warning, puts back the cell's initial value and cancels the edit.
    ''' Other columns, and views not listed, pass through unchanged. lcFLLoad is held True for the
    ''' whole check, which also keeps SelectionChanged from reloading the detail meanwhile.
    ''' </summary>
    Private Sub grdView_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles grdView.UpdatingCell
        Dim lcMax, lcMin As Long

        If lcFLLoad = False Then
            lcFLLoad = True

            Select Case lcCurView
                Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                    ' UCase makes the column match case-insensitive, so a key stored as "SysAddr"
                    ' is still checked.
                    Select Case UCase(e.Column.Key)
                        Case "SYSADDR"
                            lcMin = 0
                            ' In the apartment views the upper bound depends on the project type.
                            ' Monofaligliare projects use glcMaxADD_PI_MONOF, and all other
                            ' project types use glcMaxADD_PI.
                            If glID_TYPE_PRJ = enTypePRJ.Monofaligliare Then
                                lcMax = glcMaxADD_PI_MONOF
                            Else
                                lcMax = glcMaxADD_PI
                            End If
                            ' An emptied cell arrives as DBNull and is rejected before any
                            ' comparison, so a system address can't be cleared here.
                            If e.Value Is DBNull.Value Then
                                MsgBox(My.Resources.SYSADDRNOTVALID_APT, MsgBoxStyle.Exclamation, My.Resources.warning)
                                ' InitialValue is written back before Cancel, so the cell shows
                                ' its old value once the edit is dropped.
                                e.Value = e.InitialValue
                                e.Cancel = True
                            Else
                                ' Both bounds are inclusive. With lcMin = 0 and an upper bound of
                                ' 31, for example, 0 and 31 are accepted, while -1 and 32 fail and
                                ' bring back the initial value.
                                If e.Value > lcMax Or e.Value < lcMin Then
                                    MsgBox(My.Resources.SYSADDRNOTVALID_APT, MsgBoxStyle.Exclamation, My.Resources.warning)
                                    e.Value = e.InitialValue
                                    e.Cancel = True
                                End If
                            End If
                    End Select

                ' CDP addresses use glcMaxADD_CDP as the upper bound. They show the
                ' SYSADDRNOTVALID message rather than the apartment variant.
                Case CurView.vCDP_SYSADDRESS
                    Select Case UCase(e.Column.Key)
                        Case "SYSADDR"
                            lcMin = 0
                            lcMax = glcMaxADD_CDP
                            If e.Value Is DBNull.Value Then
                                MsgBox(My.Resources.SYSADDRNOTVALID, MsgBoxStyle.Exclamation, My.Resources.warning)
                                e.Value = e.InitialValue
                                e.Cancel = True
                            Else
                                If e.Value > lcMax Or e.Value < lcMin Then
                                    MsgBox(My.Resources.SYSADDRNOTVALID, MsgBoxStyle.Exclamation, My.Resources.warning)
                                    e.Value = e.InitialValue
                                    e.Cancel = True
                                End If
                            End If
                    End Select

                ' PE addresses use glcMaxADD_PE as the upper bound, with the same null and range
                ' checks as the CDP view.
                Case CurView.vPE_SYSADDRESS
                    Select Case UCase(e.Column.Key)
                        Case "SYSADDR"
                            lcMax = glcMaxADD_PE
                            lcMin = 0
                            If e.Value Is DBNull.Value Then
                                MsgBox(My.Resources.SYSADDRNOTVALID, MsgBoxStyle.Exclamation, My.Resources.warning)
                                e.Value = e.InitialValue
                                e.Cancel = True
                            Else
                                If e.Value > lcMax Or e.Value < lcMin Then
                                    MsgBox(My.Resources.SYSADDRNOTVALID, MsgBoxStyle.Exclamation, My.Resources.warning)
                                    e.Value = e.InitialValue
                                    e.Cancel = True
                                End If
                            End If
                    End Select


            End Select
            ' The Select has no early exit, so the guard is released after every check and later
            ' cell, record and selection events can run again.
            lcFLLoad = False
        End If
    End Sub

    ''' <summary>
    ''' Runs when a grid row is about to be saved. Block description views are written through at
    ''' once. The address, card, member and serial-number views first call ValidateView, which
    ''' returns the failing column and an error text by reference. Only on success are the row's
    ''' edits pushed to the data source by UpdateData and saved by CommitChangeView. On failure the
    ''' update is cancelled and the row stays in edit.
    ''' </summary>
    Private Sub grdView_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grdView.UpdatingRecord
        Dim lcCol As Integer
        Dim lcMsgErr As String = ""

        If lcFLLoad = False Then
            lcFLLoad = True

            Select Case lcCurView
                ' The block and floor description views save without running ValidateView.
                Case CurView.vBLOCKS_DESCRI
                    grdView.UpdateData()
                    CommitChangeView()
                Case CurView.vBLOCKS_FLOORS_DESCRI
                    grdView.UpdateData()
                    CommitChangeView()
                ' Only in the apartment views does a failed validation move the grid cursor to the
                ' column ValidateView reported in lcCol, so the user lands on the field to
                ' correct.
                Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                    If ValidateView(grdView.CurrentRow, lcCol, lcMsgErr) = True Then
                        grdView.UpdateData()
                        CommitChangeView()
                    Else
                        e.Cancel = True
                        grdView.Col = lcCol
                        MsgBox(My.Resources.MSGBOX_NOTUPDATEROW & vbCr & lcMsgErr, MsgBoxStyle.Exclamation, My.Resources.warning)
                    End If
                ' The CDP, PE, member and serial-number views show the error but leave the cursor
                ' where it is.
                Case CurView.vCDP_SYSADDRESS
                    If ValidateView(grdView.CurrentRow, lcCol, lcMsgErr) = True Then
                        grdView.UpdateData()
                        CommitChangeView()
                    Else
                        MsgBox(My.Resources.MSGBOX_NOTUPDATEROW & vbCr & lcMsgErr, MsgBoxStyle.Exclamation, My.Resources.warning)
                        e.Cancel = True
                    End If
                Case CurView.vPE_SYSADDRESS
                    If ValidateView(grdView.CurrentRow, lcCol, lcMsgErr) = True Then
                        grdView.UpdateData()
                        CommitChangeView()
                    Else
                        MsgBox(My.Resources.MSGBOX_NOTUPDATEROW & vbCr & lcMsgErr, MsgBoxStyle.Exclamation, My.Resources.warning)
                        e.Cancel = True
                    End If

                Case CurView.vMEMBER_ALFABETICO
                    If ValidateView(grdView.CurrentRow, lcCol, lcMsgErr) = True Then
                        grdView.UpdateData()
                        CommitChangeView()
                    Else
                        MsgBox(My.Resources.MSGBOX_NOTUPDATEROW & vbCr & lcMsgErr, MsgBoxStyle.Exclamation, My.Resources.warning)
                        e.Cancel = True
                    End If
                Case CurView.vBADGE_SERIAL_NUMBER
                    If ValidateView(grdView.CurrentRow, lcCol, lcMsgErr) = True Then
                        grdView.UpdateData()
                        CommitChangeView()
                    Else
                        MsgBox(My.Resources.MSGBOX_NOTUPDATEROW & vbCr & lcMsgErr, MsgBoxStyle.Exclamation, My.Resources.warning)
                        e.Cancel = True
                    End If

            End Select
            ' The guard is cleared here. Views not listed above, such as vBADGE_FUNCTION, fall
            ' through without committing in this handler.
            lcFLLoad = False
        End If

    End Sub

End Class
