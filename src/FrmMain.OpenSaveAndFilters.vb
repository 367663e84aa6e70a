' Handles the main form's project file commands and its quick grid filters. Opening first offers
' to save a loaded project through SaveDB, then copies the chosen .Contacts file into a fixed
' working copy under the common application data temp folder, points every table adapter at that
' copy and reloads the data. Save and Save As call MakeDESCRI_BLOCK_FLOOR and MakeDESCRI_BLOCK,
' copy the working copy (read back from the ANA_APT adapter's connection) over the target file and
' compact it, so they rely on Open having set that connection. The filter commands that build a
' condition clear the grid filter, create the condition, call MakeOperator4Filter for the column
' and install it, swallowing any exception.
Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a project only after any unsaved one has been saved or dropped. Every failure after
    ''' the file dialog, including a raised 10001 error, ends in the single Catch and its message
    ''' box, so the handler never throws to the command bar.
    ''' </summary>
    Private Sub cmdOpen_Click1(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdOpen.Click
        Dim lcErrMessage As String = ""
        Dim lcNewDB As String
        Dim lcResult As Integer

        ' A disabled Save command means no project is loaded, so there is nothing to save and the
        ' user is not asked. The result is set to Yes, which the code below treats as "carry on".
        If cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.False Then
            lcResult = MsgBoxResult.Yes
        Else
            lcResult = MsgBox(My.Resources.SAVEPRJ, MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.Question, My.Resources.warning)
            Select Case lcResult


                ' Yes saves before opening, No drops unsaved changes, and Cancel leaves before the
                ' file dialog is shown.
                Case MsgBoxResult.Yes 'SI
                    ' A save that did not happen (Save As cancelled, or an error) stops the open,
                    ' so the project is not lost.
                    If Not SaveDB() Then Exit Sub
                    lcResult = MsgBoxResult.Yes
                Case MsgBoxResult.No 'NO
                    lcResult = MsgBoxResult.Yes
                Case MsgBoxResult.Cancel 'ANNULLA
                    Exit Sub
            End Select
        End If

        ' The name is cleared first because the dialog's result is not read: a cancelled dialog
        ' leaves it empty, and the check below then skips the whole load.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "File Contacts|*.Contacts"
        OpenFileDialog1.Title = My.Resources.OPENDIALOG
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.InitialDirectory = glPathMyDocument
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName <> "" Then

            Try


                If File.Exists(OpenFileDialog1.FileName) Then

                    ' Validate_SignDB reports a failed check by returning False and filling
                    ' lcErrMessage. Raising turns that into an exception, so it reaches the Catch
                    ' below with that text.
                    If Not Validate_SignDB(OpenFileDialog1.FileName, False, lcErrMessage) Then
                        Err.Raise(10001, , lcErrMessage)
                    End If


                    ' IIf returns Object. -1 and 0 are the VB values of True and False, so lcResult is
                    ' compared against them.
                    lcResult = IIf(Directory.Exists(glPathCommonApplicationData & "\temp"), -1, 0)
                    ' The temp folder is created on first use, so the copy into it cannot fail for
                    ' want of a folder.
                    If lcResult = 0 Then
                        Directory.CreateDirectory(glPathCommonApplicationData & "\temp")
                    End If

                    ' The working copy always has the same name. Each open overwrites it, so only
                    ' one project can be open at a time.
                    lcNewDB = glPathCommonApplicationData & "\temp\tirubtmp.Contacts"
                    ' Deleting the previous working copy is best effort. Any error is dropped, and
                    ' the overwriting copy below replaces the file anyway.
                    Try

                        If lcResult = IIf(File.Exists(lcCurPrj), -1, 0) Then
                            File.Delete(lcCurPrj)
                        End If

                    Catch ex As Exception

                    End Try

                    ' lcCurPrj is updated before the copy, so the next open removes this file even
                    ' if loading it fails.
                    lcCurPrj = lcNewDB

                    File.Copy(OpenFileDialog1.FileName, lcNewDB, True)

                    ' glPrjFileName is the user's file, which Save overwrites. lcCurPrj is the
                    ' working copy that the adapters edit. It is set as soon as the working copy
                    ' holds that file, so a load step that fails below cannot make Save write this
                    ' file's data over the project that was open before.
                    glPrjFileName = OpenFileDialog1.FileName

                    ' A Jet 4.0 connection string on the working copy, never on the user's file,
                    ' so edits reach the user's file only through Save.
                    Dim strConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & lcNewDB & _
                                            ";Jet OLEDB:Database Password=<DB_PASSWORD>"

                    ' Each adapter keeps its own connection. One left out here would still read
                    ' and write the previously opened working copy.
                    ANA_APT_TYPETableAdapter.Connection.ConnectionString = strConn
                    ANA_APTTableAdapter.Connection.ConnectionString = strConn
                    AnA_DBTableAdapter.Connection.ConnectionString = strConn
                    ANA_EXTERNAL_UNITTableAdapter.Connection.ConnectionString = strConn
                    ANA_MEMBER_TYPETableAdapter.Connection.ConnectionString = strConn
                    ANA_MEMBERTableAdapter.Connection.ConnectionString = strConn
                    ANA_SWITCHBOARDTableAdapter.Connection.ConnectionString = strConn
                    AsS_MEMBER_APTTableAdapter.Connection.ConnectionString = strConn

                    AnA_BADGETableAdapter.Connection.ConnectionString = strConn
                    AnA_BADGE4INSERTTableAdapter.Connection.ConnectionString = strConn
                    AsS_BADGE_FUNCTIONTableAdapter.Connection.ConnectionString = strConn
                    AsS_MEMBER_BADGETableAdapter.Connection.ConnectionString = strConn
                    AnA_MEMBER_TO_APTTableAdapter.Connection.ConnectionString = strConn
                    DatA_BADGETableAdapter.Connection.ConnectionString = strConn
                    AnA_CONFIGTableAdapter.Connection.ConnectionString = strConn
                    AnA_APT_MEMBER_VIEWTableAdapter.Connection.ConnectionString = strConn
                    ApT_4_MEMBERTableAdapter.Connection.ConnectionString = strConn

                    AnA_DESCRI_BLOCK_FLOORTableAdapter.Connection.ConnectionString = strConn
                    AnA_DESCRI_BLOCKTableAdapter.Connection.ConnectionString = strConn
                    AnA_APTALL_BLOCKTableAdapter.Connection.ConnectionString = strConn
                    AnA_APTALL_BLOCK_FLOORTableAdapter.Connection.ConnectionString = strConn

                    ' Only these tables are loaded into DataRub at this point. The remaining
                    ' adapters are given the new connection string but are not filled here.
                    ANA_MEMBERTableAdapter.Fill(Me.DataRub.ANA_MEMBER)
                    Me.ANA_APTTableAdapter.Fill(Me.DataRub.ANA_APT)
                    Me.ANA_APT_TYPETableAdapter.Fill(Me.DataRub.ANA_APT_TYPE)
                    Me.ANA_SWITCHBOARDTableAdapter.Fill(Me.DataRub.ANA_SWITCHBOARD)
                    Me.ANA_EXTERNAL_UNITTableAdapter.Fill(Me.DataRub.ANA_EXTERNAL_UNIT)
                    Me.ANA_MEMBER_TYPETableAdapter.Fill(Me.DataRub.ANA_MEMBER_TYPE)
                    Me.AsS_MEMBER_APTTableAdapter.Fill(Me.DataRub.ASS_MEMBER_APT)
                    GetConfigDB()


                    ' The tree is reset to its root node and rebuilt so it shows the contacts of
                    ' the new file and not the old one.
                    SelectNodeTW("ROOT")
                    TW.SelectedNode = TW.Nodes("ROOT")
                    InitTWContact()

                    ' Enabling Save also changes the next Open: with Save enabled, it asks whether
                    ' to save this project first.
                    cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    cmdSaveAs.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    CmdExpDB.Enabled = Janus.Windows.UI.InheritableBoolean.True

                Else
                    ' A name that no longer exists raises the same 10001 error, so the user sees
                    ' the same cannot-open message.
                    Err.Raise(10001, , My.Resources.ERR_NOTFILE2_OPEN)
                End If
            Catch ex As Exception
                MsgBox(My.Resources.IMPOSSILBEOPENFILE & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
            End Try


        End If

    End Sub

    Private Sub cmdSaveAs_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdSaveAs.Click

        ' The True or False result is not needed here. A failure has already been shown to the
        ' user inside SaveAS.
        SaveAS()
    End Sub

    ''' <summary>
    ''' A cancelled dialog gives an empty name, and then nothing is written. glPrjFileName changes
    ''' only after both the copy and Compact succeed. Returns True when the project was written.
    ''' </summary>
    Private Function SaveAS() As Boolean
        SaveFileDialog1.Filter = "File Contacts|*.Contacts"
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.Title = My.Resources.SAVEAS

        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.InitialDirectory = glPathMyDocument
        ' As in Open, the dialog's result is not checked, and the FileName reset above makes a
        ' cancel show up as an empty name.
        SaveFileDialog1.ShowDialog()

        Dim lcFileToSave As String = SaveFileDialog1.FileName
        If lcFileToSave <> "" Then
            Try
                ' The two Make calls run before the copy, so the file written to disk includes
                ' their changes to the working copy.
                MakeDESCRI_BLOCK_FLOOR()
                MakeDESCRI_BLOCK()
                ' For an OLE DB connection DataSource is the database file path, here the working
                ' copy set by Open. Any adapter would do, since all share the same string.
                System.IO.File.Copy(ANA_APTTableAdapter.Connection.DataSource, lcFileToSave, True)
                ' Compacting acts on the new file, not on the working copy, which stays as it was.
                Compact(lcFileToSave)
                glPrjFileName = lcFileToSave
                Return True


            Catch ex As Exception
                ' After the message the function reaches its end without a Return and so gives
                ' False, which makes SaveDB, and through it Open, stop.
                MsgBox(My.Resources.ERR_NOTSAVEFILE & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)

            End Try
        End If
    End Function

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdSave.Click
        ' The result is ignored. Save failures are already reported by SaveDB.
        SaveDB()
    End Sub

    ''' <summary>
    ''' With no file name yet, Save acts like Save As. Otherwise it uses the same rebuild, copy and
    ''' compact steps onto the existing file. Returns True when the project was written.
    ''' </summary>
    Private Function SaveDB() As Boolean

        ' An empty glPrjFileName means the project has never been given a file, so the user must
        ' first choose one.
        If glPrjFileName = "" Then
            Return SaveAS()
        End If
        Try
            MakeDESCRI_BLOCK_FLOOR()
            MakeDESCRI_BLOCK()
            ' Overwrites the user's file with the working copy. Unlike SaveAS, glPrjFileName does
            ' not change.
            System.IO.File.Copy(ANA_APTTableAdapter.Connection.DataSource, glPrjFileName, True)
            Compact(glPrjFileName)
            Return True
        Catch ex As Exception
            MsgBox(My.Resources.ERR_NOTSAVEFILE & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
        End Try
    End Function


    Public Sub ResetStatusBarInfo()

    End Sub


    ''' <summary>
    ''' Removes the grid filter and shows FilterEditor1 so the user can write a filter by hand.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub Freset_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles Freset.Click
        Try
            grdView.RootTable.FilterCondition = Nothing
            FilterEditor1.Visible = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The project type decides the columns. For Complesso, BLOCK, FLOOR and APT are joined with
    ''' And; for Condominiale, only APT is used.
    ''' </summary>
    Private Sub FBPI_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FBPI.Click
        Try


            Dim fltContact As Janus.Windows.GridEX.GridEXFilterCondition
            Dim OperFloor As Janus.Windows.GridEX.GridEXFilterCondition
            Dim OperApt As Janus.Windows.GridEX.GridEXFilterCondition
            Dim ColBlock As Janus.Windows.GridEX.GridEXColumn
            Dim ColFloor As Janus.Windows.GridEX.GridEXColumn
            Dim ColApt As Janus.Windows.GridEX.GridEXColumn
            ' The old filter is removed first, so an exception further on leaves the grid
            ' unfiltered, not half changed.
            grdView.RootTable.FilterCondition = Nothing
            ColBlock = grdView.RootTable.Columns("BLOCK")
            ColFloor = grdView.RootTable.Columns("FLOOR")
            ColApt = grdView.RootTable.Columns("APT")
            Select Case glID_TYPE_PRJ
                Case enTypePRJ.Complesso
                    fltContact = New Janus.Windows.GridEX.GridEXFilterCondition(ColBlock, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
                    OperFloor = New Janus.Windows.GridEX.GridEXFilterCondition(ColFloor, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
                    OperApt = New Janus.Windows.GridEX.GridEXFilterCondition(ColApt, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
                    ' The chain is built from the inside out: FLOOR And APT first, then BLOCK And
                    ' that pair.
                    OperFloor.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, OperApt)
                    fltContact.AddCondition(Janus.Windows.GridEX.LogicalOperator.And, OperFloor)
                Case enTypePRJ.Condominiale
                    fltContact = New Janus.Windows.GridEX.GridEXFilterCondition(ColApt, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
            End Select
            MakeOperator4Filter(FilterEditor1, "APT")
            grdView.RootTable.FilterCondition = fltContact
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The same pattern on the ID_BADGE column: clear the filter, build a BeginsWith condition,
    ''' call MakeOperator4Filter, then set the grid filter.
    ''' </summary>
    Private Sub FSN_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FSN.Click
        Try
            grdView.RootTable.FilterCondition = Nothing
            Dim fltContact As Janus.Windows.GridEX.GridEXFilterCondition
            Dim ColBadge As Janus.Windows.GridEX.GridEXColumn
            ColBadge = grdView.RootTable.Columns("ID_BADGE")
            fltContact = New Janus.Windows.GridEX.GridEXFilterCondition(ColBadge, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
            MakeOperator4Filter(FilterEditor1, "ID_BADGE")
            grdView.RootTable.FilterCondition = fltContact
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The same pattern on the DESCRI column.
    ''' </summary>
    Private Sub FDescri_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FDescri.Click
        Try
            grdView.RootTable.FilterCondition = Nothing
            Dim fltContact As Janus.Windows.GridEX.GridEXFilterCondition
            Dim ColDescri As Janus.Windows.GridEX.GridEXColumn
            ColDescri = grdView.RootTable.Columns("DESCRI")
            fltContact = New Janus.Windows.GridEX.GridEXFilterCondition(ColDescri, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
            MakeOperator4Filter(FilterEditor1, "DESCRI")
            grdView.RootTable.FilterCondition = fltContact

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The same pattern on the SURNAME column.
    ''' </summary>
    Private Sub FSurname_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FSurname.Click
        Try

            grdView.RootTable.FilterCondition = Nothing
            Dim fltSurname As Janus.Windows.GridEX.GridEXFilterCondition
            Dim ColSurname As Janus.Windows.GridEX.GridEXColumn
            ColSurname = grdView.RootTable.Columns("SURNAME")
            fltSurname = New Janus.Windows.GridEX.GridEXFilterCondition(ColSurname, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
            MakeOperator4Filter(FilterEditor1, "SURNAME")
            grdView.RootTable.FilterCondition = fltSurname
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Uses Equal, not BeginsWith, on SYSADDR, and the condition is given to FilterEditor1, while
    ''' the grid filter stays cleared.
    ''' </summary>
    Private Sub FSysAddr_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FSysAddr.Click
        Try

            grdView.RootTable.FilterCondition = Nothing
            Dim fltSysAddr As Janus.Windows.GridEX.GridEXFilterCondition
            Dim ColSysAddr As Janus.Windows.GridEX.GridEXColumn
            ColSysAddr = grdView.RootTable.Columns("SYSADDR")
            fltSysAddr = New Janus.Windows.GridEX.GridEXFilterCondition(ColSysAddr, Janus.Windows.GridEX.ConditionOperator.Equal, "")
            MakeOperator4Filter(FilterEditor1, "SYSADDR")
            FilterEditor1.FilterCondition = fltSysAddr
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A BeginsWith condition on ID_FUNCTION, given to FilterEditor1 as in the SYSADDR filter, with
    ''' the grid filter left cleared.
    ''' </summary>
    Private Sub FBadgeFunction_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FBadgeFunction.Click
        Try


            grdView.RootTable.FilterCondition = Nothing
            Dim fltFunction As Janus.Windows.GridEX.GridEXFilterCondition
            Dim ColFunction As Janus.Windows.GridEX.GridEXColumn
            ColFunction = grdView.RootTable.Columns("ID_FUNCTION")
            fltFunction = New Janus.Windows.GridEX.GridEXFilterCondition(ColFunction, Janus.Windows.GridEX.ConditionOperator.BeginsWith, "")
            MakeOperator4Filter(FilterEditor1, "ID_FUNCTION")
            FilterEditor1.FilterCondition = fltFunction
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other filters this one has a fixed value: only rows whose ID_FUNCTION equals 1
    ''' stay visible in the grid.
    ''' </summary>
    Private Sub FAdmin_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FAdmin.Click
        Try

            grdView.RootTable.FilterCondition = Nothing
            Dim fltFunction As Janus.Windows.GridEX.GridEXFilterCondition
            Dim ColFunction As Janus.Windows.GridEX.GridEXColumn
            ColFunction = grdView.RootTable.Columns("ID_FUNCTION")
            fltFunction = New Janus.Windows.GridEX.GridEXFilterCondition(ColFunction, Janus.Windows.GridEX.ConditionOperator.Equal, 1)
            MakeOperator4Filter(FilterEditor1, "ID_FUNCTION")
            grdView.RootTable.FilterCondition = fltFunction
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets glSN_OUT and sets lcNoInsert before the modal dialog opens, so the reader starts with
    ''' no badge and is in its no-insert mode.
    ''' </summary>
    Private Sub FBadge_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FBadge.Click
        glSN_OUT = ""
        frmReadBadge.lcNoInsert = True
        SetRight2Left(frmReadBadge)
        frmReadBadge.ShowDialog()
        ' The dialog is disposed once it closes, so the next use works on a fresh form.
        frmReadBadge.Dispose()

    End Sub



    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdAbout.Click
        Splash.ShowDialog()
    End Sub

    ''' <summary>
    ''' The checked state is flipped by hand, and both filters are cleared before BuildFilter, so
    ''' the new filter is built from nothing.
    ''' </summary>
    Private Sub fActive_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles fActive.Click
        If fActive.Checked = Janus.Windows.UI.InheritableBoolean.True Then
            fActive.Checked = Janus.Windows.UI.InheritableBoolean.False
        Else
            fActive.Checked = Janus.Windows.UI.InheritableBoolean.True
        End If
        FilterEditor1.FilterCondition = Nothing
        grdView.RootTable.FilterCondition = Nothing
        BuildFilter()
    End Sub


    ''' <summary>
    ''' Flips the check mark by hand, then calls BuildFilterDetail. Unlike fActive, no filter is
    ''' cleared first.
    ''' </summary>
    Private Sub FilterDetail_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles FilterDetail.Click
        If FilterDetail.Checked = Janus.Windows.UI.InheritableBoolean.True Then
            FilterDetail.Checked = Janus.Windows.UI.InheritableBoolean.False
        Else
            FilterDetail.Checked = Janus.Windows.UI.InheritableBoolean.True
        End If

        BuildFilterDetail()
    End Sub


End Class
