Imports Janus.Windows.GridEX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ' LoadView's guard against a second call while a view is being rebuilt.
    Private alreadyStarted As Boolean

    ''' <summary>
    ''' Applies the main window's texts and images that come from My.Resources rather than from the
    ''' form's resources, for the current UI culture.
    ''' </summary>
    Private Sub PresetRes()
        ExplorerBar1.BackgroundImage = My.Resources.SPALSH
        uisbMainForm.Panels("pnlDescriPrj").Text = My.Resources.PRJNAME & " " & glNAME_PRJ
        grdDetail.BuiltInTexts.Item(GridEXBuiltInText.GroupByBoxInfo) = My.Resources.GROUPBYBOXINFO
    End Sub

    ''' <summary>
    ''' Checks the row of the current view before it is written. Returns False with the index of
    ''' the column at fault in col and the reason in msg.
    ''' </summary>
    Private Function ValidateView(ByVal row As GridEXRow, ByRef col As Integer, ByRef msg As String) As Boolean
        Select Case lcCurView
            Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                Dim ID_APT As Object = row.Cells("ID_APT").Value
                If ID_APT Is DBNull.Value Then ID_APT = Nothing
                Dim lcMax As Object = glcMaxADD_PI
                If glID_TYPE_PRJ = enTypePRJ.Monofaligliare Then lcMax = glcMaxADD_PI_MONOF
                If Not ValidateSysAddr(row, ID_APT, lcMax, My.Resources.ERR_NOTSYSADDR_FIELD_APT, My.Resources.ERR_NOTSYSADDR_VALUE_APT, col, msg) Then Return False
                If glID_TYPE_PRJ = enTypePRJ.Complesso Then
                    If IsEmptyCell(row, "BLOCK", col) Then msg = My.Resources.ERR_NOTBLOCK_FIELD : Return False
                    If IsEmptyCell(row, "FLOOR", col) Then msg = My.Resources.ERR_NOTFLOOR_FIELD : Return False
                End If
                If IsEmptyCell(row, "APT", col) Then msg = My.Resources.ERR_NOTAPT_FIELD : Return False
                If ValidateBPA(CellText(row, "BLOCK"), CellText(row, "FLOOR"), CellText(row, "APT"), ID_APT) > 0 Then
                    msg = My.Resources.ERR_NOTBFA_VALUE
                    Return False
                End If
            Case CurView.vCDP_SYSADDRESS, CurView.vPE_SYSADDRESS
                Dim lcMax As Object = glcMaxADD_CDP
                If lcCurView = CurView.vPE_SYSADDRESS Then lcMax = glcMaxADD_PE
                If Not ValidateSysAddr(row, row.Cells(0).Value, lcMax, My.Resources.ERR_NOTSYSADDR_FIELD, My.Resources.ERR_NOTSYSADDR_VALUE, col, msg) Then Return False
                If IsEmptyCell(row, "DESCRI", col) Then msg = My.Resources.ERR_NOTDESCRI_FIELD : Return False
            Case CurView.vMEMBER_ALFABETICO
                If IsEmptyCell(row, "NAME", col) Then msg = My.Resources.ERR_NOTMEMBERNAME : Return False
                If IsEmptyCell(row, "SURNAME", col) Then msg = My.Resources.ERR_NOTMEMBERSURNAME : Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' The row's SYSADDR must be given, lie between 0 and lcMax, and be used by no other apartment,
    ''' switchboard or outdoor unit than the row itself (key ID).
    ''' </summary>
    Private Function ValidateSysAddr(ByVal row As GridEXRow, ByVal ID As Object, ByVal lcMax As Object, ByVal MsgField As String, ByVal MsgValue As String, ByRef col As Integer, ByRef msg As String) As Boolean
        If IsEmptyCell(row, "SYSADDR", col) Then msg = MsgField : Return False
        Dim SysAddr As Long = CLng(row.Cells("SYSADDR").Value)
        If SysAddr < 0 Or SysAddr > lcMax Then msg = MsgValue : Return False
        Select Case SysAddrUsedBy(SysAddr, ID)
            Case TypeObj.typPI
                msg = My.Resources.ERR_SYSADD_IS_APT : Return False
            Case TypeObj.typCDP
                msg = My.Resources.ERR_SYSADD_IS_CDP : Return False
            Case TypeObj.typPE
                msg = My.Resources.ERR_SYSADD_IS_EXT_UNIT : Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' The kind of object in the project, other than the one keyed ID, that has SysAddr; 0 when
    ''' none has it.
    ''' </summary>
    Private Function SysAddrUsedBy(ByVal SysAddr As Long, ByVal ID As Object) As TypeObj
        Dim Apt As New DataRub.ANA_APTDataTable
        Dim Cdp As New DataRub.ANA_SWITCHBOARDDataTable
        Dim Pe As New DataRub.ANA_EXTERNAL_UNITDataTable
        ANA_APTTableAdapter.Fill(Apt)
        ANA_SWITCHBOARDTableAdapter.Fill(Cdp)
        ANA_EXTERNAL_UNITTableAdapter.Fill(Pe)
        Dim Kinds() As TypeObj = {TypeObj.typPI, TypeObj.typCDP, TypeObj.typPE}
        Dim Tables() As DataTable = {Apt, Cdp, Pe}
        For i As Integer = 0 To Kinds.Length - 1
            For Each dr As DataRow In Tables(i).Select("SysAddr = " & SysAddr)
                If Not dr(0).Equals(ID) Then Return Kinds(i)
            Next
        Next
        Return 0
    End Function

    ' True when the cell Key is empty; col is then its column's index.
    Private Function IsEmptyCell(ByVal row As GridEXRow, ByVal Key As String, ByRef col As Integer) As Boolean
        If CellText(row, Key) <> "" Then Return False
        col = grdView.RootTable.Columns(Key).Index
        Return True
    End Function

    Private Function CellText(ByVal row As GridEXRow, ByVal Key As String) As String
        Return Trim(CStr(IIf(IsDBNull(row.Cells(Key).Value), "", row.Cells(Key).Value)))
    End Function

    ''' <summary>
    ''' Writes the added, changed and deleted rows of the current view's table to the project
    ''' through its TableAdapter. New rows get their Guid key here. Read-only views write nothing.
    ''' </summary>
    Private Sub CommitChangeView()
        Dim dt As DataTable = Nothing
        Dim Adapter As Object = Nothing

        ' A row added in the grid reaches its table before it has its key, which is given below.
        DataRub.EnforceConstraints = False
        Select Case lcCurView
            Case CurView.vAPP_SYSADDRESS, CurView.vAPP_CARD
                dt = DataRub.ANA_APT : Adapter = ANA_APTTableAdapter
            Case CurView.vCDP_SYSADDRESS
                dt = DataRub.ANA_SWITCHBOARD : Adapter = ANA_SWITCHBOARDTableAdapter
            Case CurView.vPE_SYSADDRESS
                dt = DataRub.ANA_EXTERNAL_UNIT : Adapter = ANA_EXTERNAL_UNITTableAdapter
            Case CurView.vMEMBER_ALFABETICO
                dt = DataRub.ANA_MEMBER : Adapter = ANA_MEMBERTableAdapter
            Case CurView.vBADGE_SERIAL_NUMBER
                dt = DataRub.ANA_BADGE : Adapter = AnA_BADGETableAdapter
            Case CurView.vBLOCKS_DESCRI
                dt = DataRub.ANA_DESCRI_BLOCK : Adapter = AnA_DESCRI_BLOCKTableAdapter
            Case CurView.vBLOCKS_FLOORS_DESCRI
                dt = DataRub.ANA_DESCRI_BLOCK_FLOOR : Adapter = AnA_DESCRI_BLOCK_FLOORTableAdapter
            Case Else
                Exit Sub
        End Select

        Try
            For Each Comit As TypeComit In New TypeComit() {TypeComit.Comit_Delete, TypeComit.Comit_Update, TypeComit.Comit_Add}
                Dim State As DataViewRowState = DataViewRowState.Added
                If Comit = TypeComit.Comit_Delete Then State = DataViewRowState.Deleted
                If Comit = TypeComit.Comit_Update Then State = DataViewRowState.ModifiedCurrent
                Dim Rows() As DataRow = dt.Select("", "", State)
                If Rows.Length = 0 Then Continue For
                For Each dr As DataRow In Rows
                    Select Case Comit
                        Case TypeComit.Comit_Add
                            If IsDBNull(dr(0)) AndAlso dt.Columns(0).DataType Is GetType(Guid) Then dr(0) = Guid.NewGuid
                        Case TypeComit.Comit_Delete
                            ' Links of a deleted member or badge go with it.
                            If dt Is DataRub.ANA_MEMBER Then
                                AsS_MEMBER_APTTableAdapter.Delete4ID_MEMBER(dr(0, DataRowVersion.Original))
                                AsS_MEMBER_BADGETableAdapter.Delete4ID_MEMBER(dr(0, DataRowVersion.Original))
                            End If
                    End Select
                Next
                Adapter.Update(Rows)
            Next
        Catch ex As Exception
            MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
            dt.RejectChanges()
        End Try
    End Sub

End Class
