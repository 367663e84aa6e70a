' Manages the main form's project database and the views and filters built on it. NewDB picks the
' database file, either the launch file or a fresh copy of the template backup in a temp folder.
' It points every table adapter at that file, checks and rewrites the signature through
' Validate_SignDB, then fills the DataRub tables. The other members read and write through the
' same adapters, so they depend on the connection strings NewDB sets. MakeView4APP builds the
' view-selection radio buttons. MakeDESCRI_BLOCK and MakeDESCRI_BLOCK_FLOOR keep description
' tables in step with the apartment data, and ValidateBPA checks for duplicate apartment
' positions.
Imports System.Resources
Imports JetOleDb
Imports System.IO
Imports System.Reflection
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.StatusBar
Imports Janus.Windows.UI
Imports Microsoft.Win32
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Private function "

    ''' <summary>
    ''' Stacks the apartment view radio buttons in the contact folder panel and returns the next
    ''' free vertical position, so a caller can append more buttons below. Each button is
    ''' Me.Font.Height + 4 high; with a font height of 13 and ButtonTop 0, three buttons
    ''' (non-Complesso project) start at 4, 21 and 38, and 55 is returned.
    ''' </summary>
    Private Function MakeView4APP(ByVal ForceClear As Boolean, ByVal ButtonTop As Integer) As Integer
        Dim txtGruppo As String
        Dim myoption As UIRadioButton
        Dim curpanel As UIPanel = uipContactFolderView
        If curpanel Is Nothing Then
            curpanel.Closed = True
        Else
            ' Zero means no start position was given, so the first button is placed 4 pixels from
            ' the top.
            If ButtonTop = 0 Then
                ButtonTop = 4
            End If
            With curpanel.InnerContainer
                ' ForceClear replaces any existing buttons and uses plain captions. Otherwise the
                ' buttons are added after the existing ones and prefixed with the APP label plus "
                ' - ", so they can be told apart from other groups.
                If ForceClear Then
                    .Controls.Clear()
                    txtGruppo = ""
                Else
                    txtGruppo = My.Resources.APP & " - "
                End If
                .AutoScroll = True
                myoption = New UIRadioButton
                myoption.Text = txtGruppo & My.Resources.Apt_Address
                myoption.Tag = CurView.vAPP_SYSADDRESS
                myoption.BackColor = Color.Transparent
                myoption.VisualStyle = VisualStyle.Office2003
                myoption.WordWrap = False
                myoption.UseThemes = True
                myoption.Checked = True
                ' Width is the container width less 15. With left and right anchors the button
                ' then stretches as the panel resizes.
                myoption.Size = New System.Drawing.Size(.Width - 15, Me.Font.Height + 4)
                myoption.Anchor = AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Top
                myoption.Location = New System.Drawing.Point(8, ButtonTop)
                ButtonTop += myoption.Height
                LoadView(CurView.vAPP_SYSADDRESS)
                AddHandler myoption.CheckedChanged, AddressOf ViewOption_CheckedChanged
                .Controls.Add(myoption)

                ' The block view is offered only for Complesso projects, which is why the returned
                ' position depends on the project type.
                Select Case glID_TYPE_PRJ
                    Case enTypePRJ.Complesso
                        myoption = New UIRadioButton
                        myoption.Text = txtGruppo & My.Resources.Blocco
                        myoption.Tag = CurView.vAPP_BLOCCO
                        myoption.BackColor = Color.Transparent
                        myoption.VisualStyle = VisualStyle.Office2003
                        myoption.WordWrap = False
                        myoption.UseThemes = True
                        myoption.Size = New System.Drawing.Size(.Width - 15, Me.Font.Height + 4)
                        myoption.Anchor = AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Top
                        myoption.Location = New System.Drawing.Point(8, ButtonTop)
                        ButtonTop += myoption.Height
                        myoption.Visible = True
                        AddHandler myoption.CheckedChanged, AddressOf ViewOption_CheckedChanged
                        .Controls.Add(myoption)

                End Select
                myoption = New UIRadioButton
                myoption.Text = txtGruppo & My.Resources.Alfabetico
                myoption.Tag = CurView.vAPP_ALFABETICO
                myoption.BackColor = Color.Transparent
                myoption.VisualStyle = VisualStyle.Office2003
                myoption.WordWrap = False
                myoption.UseThemes = True
                myoption.Size = New System.Drawing.Size(.Width - 15, Me.Font.Height + 4)
                myoption.Anchor = AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Top
                myoption.Location = New System.Drawing.Point(8, ButtonTop)
                myoption.Checked = False
                ButtonTop += myoption.Height
                AddHandler myoption.CheckedChanged, AddressOf ViewOption_CheckedChanged
                .Controls.Add(myoption)

                myoption = New UIRadioButton
                myoption.Text = txtGruppo & My.Resources.Card
                myoption.Tag = CurView.vAPP_CARD
                myoption.BackColor = Color.Transparent
                myoption.VisualStyle = VisualStyle.Office2003
                myoption.WordWrap = False
                myoption.UseThemes = True
                myoption.Size = New System.Drawing.Size(.Width - 15, Me.Font.Height + 4)
                myoption.Anchor = AnchorStyles.Right Or AnchorStyles.Left Or AnchorStyles.Top
                myoption.Location = New System.Drawing.Point(8, ButtonTop)
                ButtonTop += myoption.Height
                AddHandler myoption.CheckedChanged, AddressOf ViewOption_CheckedChanged
                .Controls.Add(myoption)


            End With
            ' The panel is shown only after all buttons are in place.
            curpanel.Closed = False
        End If
        Return ButtonTop
    End Function

    ''' <summary>
    ''' Returns True only when the file's ANA_DB table was accepted and rewritten with the running
    ''' assembly's signature. Any failure is reported through ERROUT with a False result instead of
    ''' an exception, so callers must test the return value. ForceSign skips the key match but not
    ''' the major-version check.
    ''' </summary>
    Private Function Validate_SignDB(ByVal File2Sign As String, ByVal ForceSign As Boolean, ByRef ERROUT As String) As Boolean
        Dim RsData As DataRub.ANA_DBDataTable
        Dim MyRsrow As DataRub.ANA_DBRow
        Dim ValidDB As Boolean
        Dim Validsign As Boolean
        Dim ERRSTR As String
        Try
            AnA_DBTableAdapter.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & File2Sign & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
            ' Fill loads the form's DataRub.ANA_DB; GetData reads a separate copy that the loop
            ' below inspects.
            Me.AnA_DBTableAdapter.Fill(Me.DataRub.ANA_DB)
            RsData = Me.AnA_DBTableAdapter.GetData()
            For Each MyRsrow In RsData.Rows
                ' A file counts as recognised if any row's KEY equals the executing assembly's
                ' name, ignoring case.
                If UCase(MyRsrow.KEY) = UCase(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name) Then
                    ValidDB = True
                End If
                ' Any row whose MAJOR is not 2 aborts the check. The message fills %1 with the
                ' running assembly's major version, so a major of 2 shows "2.x".
                If MyRsrow.MAJOR <> 2 Then
                    ERRSTR = Replace(My.Resources.NOTFILEVER, "%1", System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major.ToString & ".x")
                    Err.Raise(10001, , ERRSTR)
                End If

            Next
            If ValidDB Or ForceSign Then
                ' Deleting every row before the insert leaves exactly one signature row: the
                ' assembly name with its major, minor and revision numbers.
                Me.AnA_DBTableAdapter.DeleteAll()
                AnA_DBTableAdapter.Insert(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, _
                                            System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major, _
                                            System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor, _
                                            System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Revision)
                Validsign = True
            Else
                If Not ForceSign Then
                    ' Reached for an unrecognised file when signing is not forced.
                    Err.Raise(10001, , My.Resources.ERR_NOTFILEOK)
                End If
            End If
        Catch ex As Exception
            ' ERROUT is assigned only on failure; on success it keeps the caller's value.
            ERROUT = ex.Message
        End Try
        Return Validsign
    End Function

    ''' <summary>
    ''' Opens or creates the working project database and returns -1 (True in VB) on success, or 0
    ''' after showing an error box. If the launch file exists it is used in place: file commands are
    ''' hidden and its apartment, member, switchboard, external unit and member-apartment data are
    ''' cleared. Otherwise the system template is copied to a temp file. Every failure path,
    ''' including a signature failure, goes through the Catch block.
    ''' </summary>
    Private Function NewDB(ByVal NoPropPrj As Boolean) As Long
        Dim ERRSTR As String = ""
        Dim File2Sign As String
        Dim StartOk As Boolean
        Dim DBInit As Boolean
        Dim ConnectionString As String = ""
        Dim mPath As String
        Try
            ' Directory of the running executable, where the system\tirub.bck template is looked
            ' for.
            mPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            If System.IO.File.Exists(My.MyApplication.glDBLaunch) Then
                DBInit = False
            Else
                DBInit = True
            End If
            If DBInit = False Then
                File2Sign = My.MyApplication.glDBLaunch
                lcCurPrj = File2Sign
                ' A launch file fixes the project, so the save, open, new and style commands are
                ' hidden.
                cmdSave.Visible = Janus.Windows.UI.InheritableBoolean.False
                cmdSaveAs.Visible = Janus.Windows.UI.InheritableBoolean.False
                cmdOpen.Visible = Janus.Windows.UI.InheritableBoolean.False
                cmdNew.Visible = Janus.Windows.UI.InheritableBoolean.False
                cmdVisualStyle.Visible = Janus.Windows.UI.InheritableBoolean.False
                UiCommandBar2.Visible = True
                UiCommandBar2.Close()
                StartOk = True
            Else
                ' Creates the temp folder under the common application data path when it is
                ' missing, so the copy below has a target.
                If System.IO.Directory.Exists(glPathCommonApplicationData & "\temp") Then
                Else
                    System.IO.Directory.CreateDirectory(glPathCommonApplicationData & "\temp")
                End If

                File2Sign = glPathCommonApplicationData & "\temp\tirubtmp.Contacts"


                If System.IO.File.Exists(mPath & "\system\tirub.bck") Then
                    Try
                        ' The previous project file is removed first. Errors are ignored so that a
                        ' locked or missing file does not stop a new project.
                        If System.IO.File.Exists(lcCurPrj) Then
                            System.IO.File.Delete(lcCurPrj)
                        End If
                    Catch ex As Exception
                    End Try

                    lcCurPrj = File2Sign
                    ' Overwrite is allowed, so a temp file left from an earlier run is replaced by
                    ' a fresh template copy.
                    System.IO.File.Copy(mPath & "\system\tirub.bck", File2Sign, True)
                End If
            End If
            If System.IO.File.Exists(File2Sign) Then
                ' Every adapter gets the same connection string; an adapter not listed here would
                ' keep reading the previously opened file.
                ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & File2Sign & ";Jet OLEDB:Database Password=<DB_PASSWORD>"
                ANA_APT_TYPETableAdapter.Connection.ConnectionString = ConnectionString
                ANA_APTTableAdapter.Connection.ConnectionString = ConnectionString
                AnA_DBTableAdapter.Connection.ConnectionString = ConnectionString
                ANA_EXTERNAL_UNITTableAdapter.Connection.ConnectionString = ConnectionString
                ANA_MEMBER_TYPETableAdapter.Connection.ConnectionString = ConnectionString
                ANA_MEMBERTableAdapter.Connection.ConnectionString = ConnectionString
                ANA_SWITCHBOARDTableAdapter.Connection.ConnectionString = ConnectionString
                AsS_MEMBER_APTTableAdapter.Connection.ConnectionString = ConnectionString

                AnA_BADGETableAdapter.Connection.ConnectionString = ConnectionString
                AnA_BADGE4INSERTTableAdapter.Connection.ConnectionString = ConnectionString
                AsS_BADGE_FUNCTIONTableAdapter.Connection.ConnectionString = ConnectionString
                AsS_MEMBER_BADGETableAdapter.Connection.ConnectionString = ConnectionString
                AnA_MEMBER_TO_APTTableAdapter.Connection.ConnectionString = ConnectionString
                DatA_BADGETableAdapter.Connection.ConnectionString = ConnectionString

                AnA_CONFIGTableAdapter.Connection.ConnectionString = ConnectionString
                AnA_APT_MEMBER_VIEWTableAdapter.Connection.ConnectionString = ConnectionString

                ApT_4_MEMBERTableAdapter.Connection.ConnectionString = ConnectionString
                AnA_DESCRI_BLOCK_FLOORTableAdapter.Connection.ConnectionString = ConnectionString
                AnA_DESCRI_BLOCKTableAdapter.Connection.ConnectionString = ConnectionString

                AnA_APTALL_BLOCKTableAdapter.Connection.ConnectionString = ConnectionString
                AnA_APTALL_BLOCK_FLOORTableAdapter.Connection.ConnectionString = ConnectionString


                ' VERIFICA DATABASE CON CHIAVE
                StartOk = Validate_SignDB(File2Sign, True, ERRSTR)
                ' ForceSign is True on the call just above, so an unsigned template is accepted
                ' and signed, but a wrong major version still fails here.
                If Not StartOk Then
                    Err.Raise(10001, , ERRSTR)
                Else
                    If DBInit = False Then
                        ' A launch file is reused as an empty project: these five tables are
                        ' emptied before the dataset is loaded.
                        Me.ANA_APTTableAdapter.DeleteAll()
                        Me.ANA_MEMBERTableAdapter.DeleteAll()
                        Me.ANA_SWITCHBOARDTableAdapter.DeleteAll()
                        Me.ANA_EXTERNAL_UNITTableAdapter.DeleteAll()
                        Me.AsS_MEMBER_APTTableAdapter.DeleteAll()
                    End If
                    ' Loads the freshly opened file into the DataRub tables that the form's grids
                    ' and views use.
                    ANA_MEMBERTableAdapter.Fill(DataRub.ANA_MEMBER)
                    ANA_APTTableAdapter.Fill(DataRub.ANA_APT)
                    ANA_APT_TYPETableAdapter.Fill(DataRub.ANA_APT_TYPE)
                    ANA_SWITCHBOARDTableAdapter.Fill(DataRub.ANA_SWITCHBOARD)
                    ANA_EXTERNAL_UNITTableAdapter.Fill(DataRub.ANA_EXTERNAL_UNIT)
                    ANA_MEMBER_TYPETableAdapter.Fill(DataRub.ANA_MEMBER_TYPE)
                    AsS_MEMBER_APTTableAdapter.Fill(DataRub.ASS_MEMBER_APT)

                    ' When NoPropPrj is False the existing ANA_CONFIG row is kept. When True it is
                    ' replaced by a single row with the current project type, name and subtype.
                    If Not NoPropPrj Then

                    Else
                        AnA_CONFIGTableAdapter.DeleteAll()
                        AnA_CONFIGTableAdapter.Insert(glID_TYPE_PRJ, glNAME_PRJ, glID_SUBTYPE_PRJ)
                    End If

                    Return -1
                End If
            Else
                Err.Raise(10001, , My.Resources.ERR_NOTSYS_DB)
            End If
        Catch ex As Exception
            ' Assigning the function name sets the return value to 0 for the failure path.
            NewDB = 0
            MsgBox(My.Resources.ERR_NOTNEW_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
        End Try

    End Function
    ''' <summary>
    ''' Restricts the filter editor's condition operators to ones that suit the chosen field. Field
    ''' names are matched ignoring case, and an unlisted field leaves the operators unchanged. On
    ''' Error Resume Next lets any failing step be skipped without an error. The visibility change
    ''' applies to FilterEditor1, while the operators are set on the editor passed in.
    ''' </summary>
    Private Sub MakeOperator4Filter(ByRef myFilterEditor As Janus.Windows.FilterEditor.FilterEditor, ByVal FieldName As String)
        On Error Resume Next

        FilterEditor1.Visible = True

        Select Case UCase(FieldName)
            Case "SYSADDR"
                myFilterEditor.AvailableConditionOperators = &HFF

            ' Block, floor and apartment get the same mask as system addresses (&HFF) only in
            ' numeric-subtype projects, and &HF33 otherwise.
            Case "BLOCK", "FLOOR", "APT" ' apt
                If ModGen.glID_SUBTYPE_PRJ = ModGen.enSubTypePRJ.Numerico Then
                    myFilterEditor.AvailableConditionOperators = &HFF
                Else
                    myFilterEditor.AvailableConditionOperators = &HF33
                End If

            ' Descriptions get the full text operator set, including starts/ends with, contains
            ' and list membership.
            Case "DESCRI" 'stringa
                myFilterEditor.AvailableConditionOperators = Janus.Windows.FilterEditor.AvailableConditionOperators.Equal Or Janus.Windows.FilterEditor.AvailableConditionOperators.NotEqual Or _
    Janus.Windows.FilterEditor.AvailableConditionOperators.IsNull Or Janus.Windows.FilterEditor.AvailableConditionOperators.IsNotNull Or _
    Janus.Windows.FilterEditor.AvailableConditionOperators.StartsWith Or Janus.Windows.FilterEditor.AvailableConditionOperators.EndsWith Or _
    Janus.Windows.FilterEditor.AvailableConditionOperators.Contains Or Janus.Windows.FilterEditor.AvailableConditionOperators.DoesNotContain Or _
    Janus.Windows.FilterEditor.AvailableConditionOperators.In_ Or Janus.Windows.FilterEditor.AvailableConditionOperators.NotIn_
            Case "SURNAME" 'stringa+ID_BADGE

                myFilterEditor.AvailableConditionOperators = &HF33
            ' These fields share the &HF33 mask used for SURNAME.
            Case "ID_MEMBER_TYPE", "FIRSTLETTER", "ID_FUNCTION", "ID_BADGE" 'stringa
                myFilterEditor.AvailableConditionOperators = &HF33

            ' Coordinates follow the same subtype rule as block, floor and apartment.
            Case "COORD" 'numero
                If ModGen.glID_SUBTYPE_PRJ = ModGen.enSubTypePRJ.Numerico Then
                    myFilterEditor.AvailableConditionOperators = &HFF
                Else
                    myFilterEditor.AvailableConditionOperators = &HF33
                End If
            ' Title and name use the same text operator set as DESCRI.
            Case "TITLE", "NAME"
                myFilterEditor.AvailableConditionOperators = Janus.Windows.FilterEditor.AvailableConditionOperators.Equal Or Janus.Windows.FilterEditor.AvailableConditionOperators.NotEqual Or _
                Janus.Windows.FilterEditor.AvailableConditionOperators.IsNull Or Janus.Windows.FilterEditor.AvailableConditionOperators.IsNotNull Or _
                Janus.Windows.FilterEditor.AvailableConditionOperators.StartsWith Or Janus.Windows.FilterEditor.AvailableConditionOperators.EndsWith Or _
                Janus.Windows.FilterEditor.AvailableConditionOperators.Contains Or Janus.Windows.FilterEditor.AvailableConditionOperators.DoesNotContain Or _
                Janus.Windows.FilterEditor.AvailableConditionOperators.In_ Or Janus.Windows.FilterEditor.AvailableConditionOperators.NotIn_

        End Select
    End Sub

    ''' <summary>
    ''' Synchronises block descriptions with the blocks used by apartments by mark and sweep: all
    ''' rows are flagged invalid, each current block is re-flagged or inserted, and rows still
    ''' invalid are deleted. Descriptions already present for a surviving block keep their text.
    ''' </summary>
    Private Sub MakeDESCRI_BLOCK()
        AnA_DESCRI_BLOCKTableAdapter.UpdateIs_Valid(False)
        Dim NewDescri As String
        Dim aptBlocks As DataTable
        Dim aptRow As DataRow
        Dim presentCount As Integer
        aptBlocks = AnA_APTALL_BLOCKTableAdapter.GetData
        For Each aptRow In aptBlocks.Rows
            Try
                ' A zero count means the block has no description yet, so a default one is built
                ' from the BLOCK_VIEW resource with %1 replaced by the block value.
                presentCount = AnA_DESCRI_BLOCKTableAdapter.BlockIsPresent(aptRow("BLOCK"))
                If presentCount = 0 Then
                    NewDescri = Replace(My.Resources.BLOCK_VIEW, "%1", aptRow("BLOCK"))
                    AnA_DESCRI_BLOCKTableAdapter.Insert(aptRow("BLOCK"), NewDescri, True)
                Else
                    AnA_DESCRI_BLOCKTableAdapter.UpdateIs_ValidByBlock(True, aptRow("BLOCK"))
                End If
            Catch ex As Exception
            End Try
        Next
        AnA_DESCRI_BLOCKTableAdapter.DeleteIs_Valid(False)
        ' Survivors are reset to valid so that the next run starts from a consistent state.
        AnA_DESCRI_BLOCKTableAdapter.UpdateIs_Valid(True)

    End Sub


    ''' <summary>
    ''' Same mark-and-sweep as MakeDESCRI_BLOCK, keyed on each block and floor pair.
    ''' </summary>
    Private Sub MakeDESCRI_BLOCK_FLOOR()
        AnA_DESCRI_BLOCK_FLOORTableAdapter.UpdateIs_Valid(False)
        Dim NewDescri As String

        Dim aptBlockFloors As DataTable
        Dim aptRow As DataRow
        Dim presentCount As Integer
        aptBlockFloors = AnA_APTALL_BLOCK_FLOORTableAdapter.GetData
        For Each aptRow In aptBlockFloors.Rows
            Try
                presentCount = AnA_DESCRI_BLOCK_FLOORTableAdapter.BlockFloorIsPresent(aptRow("BLOCK"), aptRow("FLOOR"))
                If presentCount = 0 Then
                    ' The default text takes the BLOCK_FLOOR_VIEW resource with %1 replaced by the
                    ' block and %2 by the floor.
                    NewDescri = Replace(My.Resources.BLOCK_FLOOR_VIEW, "%1", aptRow("BLOCK"))
                    NewDescri = Replace(NewDescri, "%2", aptRow("FLOOR"))
                    AnA_DESCRI_BLOCK_FLOORTableAdapter.Insert(aptRow("BLOCK"), aptRow("FLOOR"), NewDescri, True)
                Else
                    AnA_DESCRI_BLOCK_FLOORTableAdapter.UpdateIs_ValidByBlockFloor(True, aptRow("BLOCK"), aptRow("FLOOR"))
                End If
            Catch ex As Exception
            End Try
        Next
        ' Pairs not seen in the apartment data are still invalid here and are deleted; the rest
        ' are then flagged valid again.
        AnA_DESCRI_BLOCK_FLOORTableAdapter.DeleteIs_Valid(False)
        AnA_DESCRI_BLOCK_FLOORTableAdapter.UpdateIs_Valid(True)

    End Sub


    ''' <summary>
    ''' Counts ANA_APT rows that share the given block, floor and apartment, so a nonzero result
    ''' means the position is taken. An empty string matches NULL. When ID_APT is given, that
    ''' apartment is excluded, so an edited apartment does not match itself.
    ''' </summary>
    Private Function ValidateBPA(ByVal Block As String, ByVal Floor As String, ByVal Apt As String, ByVal ID_APT As Object) As Integer
        Dim Cmd As Object = New OleDbCommand
        Dim SqlSelect As String
        Dim oldstate As ConnectionState
        Dim riscontro
        Dim sqlWhere As String

        With Cmd
            .Connection = ANA_APTTableAdapter.Connection
            .CommandType = System.Data.CommandType.Text
            sqlWhere = ""
            ' Block "A", Floor "" and Apt "3" with no ID_APT give WHERE (Block=?) AND (Floor IS
            ' NULL) AND (Apt=?) with the values A and 3.
            SqlSelect = "SELECT  COUNT(*) AS NUMROW FROM(ANA_APT) "

            ' OleDb binds ? placeholders by position, so the parameters must be added in the same
            ' order as the conditions: block, floor, apartment.
            .Parameters.Clear()
            ' sqlWhere is still empty here, so the first condition always opens with WHERE and the
            ' later ones are joined with AND.
            If sqlWhere = "" Then
                sqlWhere = " WHERE "
            Else
                sqlWhere &= " AND "
            End If
            If Block = "" Then
                sqlWhere &= " (Block is null) "
            Else
                sqlWhere &= " (Block=?) "
                .Parameters.AddWithValue("Block", Block)
            End If
            If sqlWhere = "" Then
                sqlWhere = " WHERE "
            Else
                sqlWhere &= " AND "
            End If
            If Floor = "" Then
                sqlWhere &= " (Floor IS NULL) "
            Else
                sqlWhere &= " (Floor=?) "
                .Parameters.AddWithValue("Floor", Floor)
            End If
            If sqlWhere = "" Then
                sqlWhere = " WHERE "
            Else
                sqlWhere &= " AND "
            End If
            If Apt = "" Then
                sqlWhere &= " (Apt is null ) "
            Else
                sqlWhere &= " (Apt=?) "
                .Parameters.AddWithValue("Apt", Apt)
            End If

            If ID_APT Is Nothing Then

            Else
                If sqlWhere = "" Then
                    sqlWhere = " WHERE "
                Else
                    sqlWhere &= " AND "
                End If
                ' ID_APT is written into the SQL text inside braces rather than bound as a
                ' parameter, so it adds no entry to the parameter list.
                sqlWhere &= " (ID_APT<>'{" & ID_APT.ToString & "} ') "
            End If
            ' The connection is shared with ANA_APTTableAdapter. It is opened only if needed, and
            ' the Finally block closes it only if it was closed before, leaving the adapter's
            ' connection as it was found.
            oldstate = .Connection.State
            If (.Connection.State And ConnectionState.Open) <> ConnectionState.Open Then
                .Connection.Open()
            End If
            Try
                .CommandText = SqlSelect & sqlWhere

                riscontro = .ExecuteScalar()
            Finally
                If oldstate = ConnectionState.Closed Then
                    .Connection.Close()
                End If
            End Try
            ' A missing or NULL result returns 0, the same as "no match".
            If riscontro Is Nothing OrElse riscontro.GetType Is GetType(System.DBNull) Then
                Return 0
            Else
                Return CType(riscontro, Integer)
            End If
        End With
    End Function
#End Region


End Class
