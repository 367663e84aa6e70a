Imports Janus.Windows.GridEX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The detail's row buttons: SPLIT takes the member out of the apartment, JOIN puts a free
    ''' member into the apartment selected in grdView, DELETE deletes the badge. After each the
    ''' detail is reloaded for the row of grdView.
    ''' </summary>
    Private Sub grdDetail_ColumnButtonClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdDetail.ColumnButtonClick
        Dim i As MsgBoxResult
        Dim ID_MEMBER, ID_APT As Guid
        Dim ID_BADGE As String
        Dim OldIndex As Integer
        Dim MemberRow As DataRub.ANA_MEMBERRow

        Select Case UCase(e.Column.Key)
            Case "SPLIT"
                i = MsgBox(My.Resources.SPLITMEMBER, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.warning)
                If i = vbYes Then
                    ' A failing step stops the change and is reported.
                    Try
                        ID_APT = grdView.CurrentRow.Cells("ID_APT").Value
                        ID_MEMBER = grdDetail.CurrentRow.Cells("ID_MEMBER").Value
                        ' The member stays in ANA_MEMBER as a free member; only its link goes,
                        ' and the members after it close the gap.
                        OldIndex = ANA_MEMBERTableAdapter.GetIndex4Member(ID_MEMBER)
                        AsS_MEMBER_APTTableAdapter.Delete4ID_MEMBER(ID_MEMBER)
                        ReEnumIndexFromDeleteMinus(ID_APT, ID_MEMBER, OldIndex, True)
                        LoadDetail(ID_APT)
                    Catch ex As Exception
                        MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
                    End Try
                End If
            Case "JOIN"
                If grdView.CurrentRow Is Nothing OrElse grdView.CurrentRow.RowIndex < 0 Then
                    MsgBox(My.Resources.Selezionare_appartamento, MsgBoxStyle.Exclamation, My.Resources.warning)
                    Exit Sub
                End If
                i = MsgBox(My.Resources.JOINMEMEBER, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.warning)
                If i = vbYes Then
                    ' A failing step stops the change and is reported.
                    Try
                        ID_APT = grdView.CurrentRow.Cells("ID_APT").Value
                        ID_MEMBER = grdDetail.CurrentRow.Cells("ID_MEMBER").Value
                        ' The joined member comes after the apartment's last member.
                        MemberRow = DataRub.ANA_MEMBER.FindByID_MEMBER(ID_MEMBER)
                        MemberRow.Index = CInt(ANA_MEMBERTableAdapter.GetMaxIndex(ID_APT)) + 1
                        ANA_MEMBERTableAdapter.Update(MemberRow)
                        AsS_MEMBER_APTTableAdapter.Insert(ID_MEMBER, ID_APT)
                        LoadDetail(ID_APT)
                    Catch ex As Exception
                        MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
                    End Try
                End If
            Case "DELETE"
                i = MsgBox(My.Resources.DELETEBADGE, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.warning)
                If i = vbYes Then
                    ' A failing step stops the change and is reported.
                    Try
                        ID_BADGE = grdDetail.CurrentRow.Cells("ID_BADGE").Value
                        AnA_BADGE4INSERTTableAdapter.Delete4ID_BADGE(ID_BADGE)
                        AsS_BADGE_FUNCTIONTableAdapter.Delete4ID_BADGE(ID_BADGE)
                        AsS_MEMBER_BADGETableAdapter.Delete4ID_BADGE(ID_BADGE)
                        LoadDetail(grdView.CurrentRow.Cells(0).Value)
                    Catch ex As Exception
                        MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
                    End Try
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Writes a detail row when the user leaves it. In the apartment views a member needs a name
    ''' and a surname; a new one gets its Guid, the next INDEX and its link to the apartment, and a
    ''' changed INDEX moves the other members. In the member views the badge's function is written.
    ''' </summary>
    Private Sub grdDetail_UpdatingRecord(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles grdDetail.UpdatingRecord
        Dim ID_MEMBER, ID_APT As Guid
        Dim ID_BADGE As String
        Dim OldIndex, NewIndex, ID_FUNCTION As Object
        Dim MemberRow As DataRub.ANA_MEMBERRow
        Dim lcMsgErr As String = ""

        If lcFLLoad = False Then
            lcFLLoad = True
            Try
                Select Case lcCurView
                    Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                        If CellText(grdDetail.CurrentRow, "NAME") = "" Then
                            lcMsgErr = My.Resources.ERR_NOTMEMBERNAME
                        ElseIf CellText(grdDetail.CurrentRow, "SURNAME") = "" Then
                            lcMsgErr = My.Resources.ERR_NOTMEMBERSURNAME
                        End If
                        If lcMsgErr <> "" Then
                            e.Cancel = True
                            MsgBox(My.Resources.MSGBOX_NOTUPDATEROW & vbCr & lcMsgErr, MsgBoxStyle.Exclamation, My.Resources.warning)
                        ElseIf Not TypeOf grdDetail.CurrentRow.Cells("ID_MEMBER").Value Is Guid Then
                            ' A new row has no ID_MEMBER yet, and the table refuses a row without it.
                            ID_APT = grdView.CurrentRow.Cells("ID_APT").Value
                            ID_MEMBER = Guid.NewGuid
                            grdDetail.CurrentRow.Cells("ID_MEMBER").Value = ID_MEMBER
                            grdDetail.CurrentRow.Cells("INDEX").Value = CInt(ANA_MEMBERTableAdapter.GetMaxIndex(ID_APT)) + 1
                            grdDetail.UpdateData()
                            ANA_MEMBERTableAdapter.Update(DataRub.ANA_MEMBER.FindByID_MEMBER(ID_MEMBER))
                            AsS_MEMBER_APTTableAdapter.Insert(ID_MEMBER, ID_APT)
                        Else
                            ID_MEMBER = grdDetail.CurrentRow.Cells("ID_MEMBER").Value
                            grdDetail.UpdateData()
                            MemberRow = DataRub.ANA_MEMBER.FindByID_MEMBER(ID_MEMBER)
                            ' Read before Update, which makes the new INDEX the original one.
                            OldIndex = MemberRow("INDEX", DataRowVersion.Original)
                            NewIndex = MemberRow("INDEX")
                            ANA_MEMBERTableAdapter.Update(MemberRow)
                            ' INDEX is editable only in the apartment's own members, never in the
                            ' free members. The gap at the old place is closed, then room is made
                            ' at the new one; each call refills the detail's table when it moved
                            ' someone.
                            If Not Equals(OldIndex, NewIndex) Then
                                ID_APT = grdView.CurrentRow.Cells("ID_APT").Value
                                ReEnumIndexFromDeleteMinus(ID_APT, ID_MEMBER, OldIndex)
                                ReEnumIndexFromDeletePlus(ID_APT, ID_MEMBER, NewIndex)
                            End If
                        End If
                    Case CurView.vMEMBER_ALFABETICO, CurView.vMEMBER_GROUP_APT
                        ' ID_FUNCTION is the only editable column of a badge; a badge has one
                        ' function, so its function row is replaced.
                        ID_BADGE = grdDetail.CurrentRow.Cells("ID_BADGE").Value
                        ID_FUNCTION = grdDetail.CurrentRow.Cells("ID_FUNCTION").Value
                        grdDetail.UpdateData()
                        AsS_BADGE_FUNCTIONTableAdapter.Delete4ID_BADGE(ID_BADGE)
                        AsS_BADGE_FUNCTIONTableAdapter.Insert(ID_BADGE, ID_FUNCTION)
                End Select
            Catch ex As Exception
                e.Cancel = True
                MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Exclamation, My.Resources.warning)
            End Try
            lcFLLoad = False
        End If
    End Sub

    ''' <summary>
    ''' Members deleted in the apartment views are removed for good with their badges. The
    ''' apartment's members are renumbered; free members belong to no apartment, so Guid.Empty
    ''' renumbers nothing.
    ''' </summary>
    Private Sub grdDetail_RecordsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDetail.RecordsDeleted
        Dim ID_APT As Guid = Guid.Empty

        If lcFLLoad = False Then
            Select Case lcCurView
                Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                    lcFLLoad = True
                    If cmdAllMembers.Checked = Janus.Windows.UI.InheritableBoolean.False Then ID_APT = grdView.CurrentRow.Cells("ID_APT").Value
                    For Each MemberRow As DataRow In DataRub.ANA_MEMBER.Select(Nothing, Nothing, DataViewRowState.Deleted)
                        DeleteID_MEMBER(MemberRow("ID_MEMBER", DataRowVersion.Original), ID_APT)
                    Next
                    lcFLLoad = False
                    LoadDetail(grdView.CurrentRow.Cells("ID_APT").Value)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' DeleteBadges works on the badges selected in the detail, so it is offered only while some
    ''' are selected.
    ''' </summary>
    Private Sub grdDetail_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDetail.SelectionChanged
        If grdDetail.SelectedItems.Count > 0 Then
            DeleteBadges.Enabled = Janus.Windows.UI.InheritableBoolean.True
        Else
            DeleteBadges.Enabled = Janus.Windows.UI.InheritableBoolean.False
        End If
    End Sub

End Class
