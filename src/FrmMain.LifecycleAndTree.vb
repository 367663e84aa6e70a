' Runs the main form's lifecycle and the commands around it: setup in the constructor and on load,
' confirming before close, starting a new project, deleting badges and building the contacts tree.
' Whether cmdSave is enabled acts as the flag for an open project. Load clears that flag and
' cmdNew sets it, and both closing and cmdNew read it to decide whether to offer a save. Badge
' deletes remove one badge ID from three table adapters and then reload the grid they came from.
' Tree clicks and the new-project flow both pass a node Name to SelectNodeTW.
Imports Janus.Windows.GridEX
Imports System.Windows.Forms
Imports Janus.Windows.UI.CommandBars
Imports System.ComponentModel.ComponentResourceManager
Imports System.Resources
Imports Janus.Windows.UI
Imports Janus.Windows.Common
Imports Janus.Data
Imports System.Xml.XPath


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Command images are assigned after InitializeComponent has created the commands. The toolbar
    ''' image list is emptied first, and each command takes its picture from the resources instead.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        imgToolbars.Images.Clear()
        cmdNew.Image = My.Resources.TOOL_NEW
        cmdOpen.Image = My.Resources.TOOL_OPEN
        cmdSave.Image = My.Resources.TOOL_save

        fActive.Image = My.Resources.TOOL_FILTER
        Freset.Image = My.Resources.TOOL_RESET_FILTER
        ' Every per-column filter command shares one icon, and fActive and FilterDetail share
        ' another.
        FSurname.Image = My.Resources.TOOL_FILTER_TYPE
        FBadgeFunction.Image = My.Resources.TOOL_FILTER_TYPE
        FAdmin.Image = My.Resources.TOOL_FILTER_TYPE
        FBadge.Image = My.Resources.TOOL_FILTER_TYPE
        FSysAddr.Image = My.Resources.TOOL_FILTER_TYPE
        FBPI.Image = My.Resources.TOOL_FILTER_TYPE
        FDescri.Image = My.Resources.TOOL_FILTER_TYPE
        FSN.Image = My.Resources.TOOL_FILTER_TYPE

        FilterDetail.Image = My.Resources.TOOL_FILTER
        NewBadge.Image = My.Resources.TOOL_NEWBADGE
        DeleteBadges.Image = My.Resources.TOOL_DELETE
        cmdMemberAss.Image = My.Resources.TOOL_SELECTMEMBERS
        cmdAllMembers.Image = My.Resources.TOOL_ALLMEMBERS
        cmdEditPrj.Image = My.Resources.TOOL_PROP
    End Sub


    ''' <summary>
    ''' The column button deletes a badge only in the four badge views; in any other view the click
    ''' is ignored. Deleting needs a Yes in the confirmation box.
    ''' </summary>
    Private Sub grdView_ColumnButtonClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdView.ColumnButtonClick

        Select Case lcCurView
            Case CurView.vBADGE_LOGIC_ADDR, CurView.vBADGE_FUNCTION, CurView.vBADGE_SYS_ADDR, CurView.vBADGE_SERIAL_NUMBER
                Dim i As Integer
                Dim ID_BADGE As String
                i = MsgBox(My.Resources.DELETEBADGE, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.warning)
                If i = vbYes Then
                    Try
                        ' The badge ID comes from the current row's ID_BADGE cell and is removed
                        ' from three tables in this order. If one delete throws, the tables after
                        ' it keep their rows.
                        ID_BADGE = grdView.CurrentRow.Cells("ID_BADGE").Value
                        AnA_BADGE4INSERTTableAdapter.Delete4ID_BADGE(ID_BADGE)
                        AsS_BADGE_FUNCTIONTableAdapter.Delete4ID_BADGE(ID_BADGE)
                        AsS_MEMBER_BADGETableAdapter.Delete4ID_BADGE(ID_BADGE)
                    Catch ex As Exception
                        ' A failing step stops the deletes and is reported; the view is reloaded
                        ' either way, so it shows what is left.
                        MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
                    End Try
                    LoadView(lcCurView)
                End If
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Closing is refused without any message while either grid holds uncommitted edits. Otherwise
    ''' the enabled state of cmdSave decides between a plain exit confirmation and an offer to save
    ''' the project.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As MsgBoxResult
        If grdView.DataChanged Or grdDetail.DataChanged Then
            e.Cancel = True
            Exit Sub
        End If
        ' With save disabled no project is open, so the user only confirms the exit, and No keeps
        ' the form open.
        If cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.False Then
            i = MsgBox(My.Resources.areyousure, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.warning)
            If i = MsgBoxResult.No Then
                e.Cancel = True
            End If
        Else
            i = MsgBox(My.Resources.SAVEPRJ, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, My.Resources.warning)
            Select Case i
                Case MsgBoxResult.Yes
                    ' Yes and No both collapse to Yes, so only Cancel, or a save that did not
                    ' happen, keeps the form open.
                    i = If(SaveDB(), MsgBoxResult.Yes, MsgBoxResult.Cancel)
                Case MsgBoxResult.No
                    i = MsgBoxResult.Yes
                Case MsgBoxResult.Cancel
                    i = MsgBoxResult.Cancel
            End Select

            If i = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' The title is built from the assembly title and the version's major and minor parts, so
    ''' version 2.3 gives "Title 2.3". Save, Save As and export start disabled, which is the "no
    ''' project" state that closing and cmdNew check.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = My.Application.Info.Title & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        My.MyApplication.glFirstLoad = True
        MakeVistaPath("")
        uipContent.Closed = True
        uipContentDetail.Closed = True
        ' The content panes stay closed and the splash pane is shown until a project is loaded.
        uiSplash.Closed = False
        PresetRes()
        ReloadAllRes()
        MakeLangMenu()
        uipContactsTree.Height = 250
        cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.False
        cmdSaveAs.Enabled = Janus.Windows.UI.InheritableBoolean.False
        CmdExpDB.Enabled = Janus.Windows.UI.InheritableBoolean.False

        Me.WindowState = FormWindowState.Maximized
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    End Sub

    ''' <summary>
    ''' Deletes every badge selected in the detail grid, then reloads the details of the member in
    ''' the main grid's current row, whose first cell is read as a Guid.
    ''' </summary>
    Private Sub DeleteBadges_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles DeleteBadges.Click
        Dim ID_BADGE As String
        Dim ID_MEMBER As Guid
        Dim j As MsgBoxResult
        Dim SelItem As GridEXSelectedItem

        If grdDetail.SelectedItems.Count > 0 Then
            j = MsgBox(My.Resources.DELETEBADGE, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.warning)
            If j = vbYes Then
                ' Each selected detail row is deleted from the same three tables as a single badge
                ' delete. A failing step stops the deletes and is reported.
                Try
                    For Each SelItem In grdDetail.SelectedItems
                        ID_BADGE = SelItem.GetRow().Cells("ID_BADGE").Value
                        AnA_BADGE4INSERTTableAdapter.Delete4ID_BADGE(ID_BADGE)
                        AsS_BADGE_FUNCTIONTableAdapter.Delete4ID_BADGE(ID_BADGE)
                        AsS_MEMBER_BADGETableAdapter.Delete4ID_BADGE(ID_BADGE)
                    Next
                Catch ex As Exception
                    MsgBox(My.Resources.Errore_Update_DB & vbCr & ex.Message, MsgBoxStyle.Critical, My.Resources.warning)
                End Try

                ' The reload runs even when a delete failed, so the detail grid shows whatever
                ' rows remain.
                ID_MEMBER = grdView.CurrentRow.Cells(0).Value
                If ID_MEMBER.ToString <> "" Then
                    LoadDetail(ID_MEMBER)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the contacts tree from scratch. Each icon is registered under the key that the
    ''' nodes use as ImageKey, and the root gets five section nodes. The function finishes by
    ''' selecting the root both in the control and through SelectNodeTW.
    ''' </summary>
    Private Function InitTWContact() As Boolean

        ' Keeps the selected node highlighted when the tree loses focus.
        TW.HideSelection = False
        TW.Nodes.Clear()
        LargeIcons.Images.Clear()
        LargeIcons.Images.Add("PE", My.Resources.IMG_PE)
        LargeIcons.Images.Add("CDP", My.Resources.IMG_CDP)
        LargeIcons.Images.Add("ROOT", My.Resources.IMG_ROOT)
        LargeIcons.Images.Add("APT", My.Resources.IMG_APT)
        LargeIcons.Images.Add("MEMBER", My.Resources.IMG_MEMBER)
        LargeIcons.Images.Add("BADGES", My.Resources.IMG_BADGES)
        LargeIcons.Images.Add("BLOCKS", My.Resources.IMG_BLOCKS)
        LargeIcons.Images.Add("BLOCKS_FLOORS", My.Resources.IMG_BLOCKS_FLOORS)

        Dim RootNode As System.Windows.Forms.TreeNode

        RootNode = TW.Nodes.Add("ROOT")
        RootNode.Text = My.Resources.Contatti
        RootNode.Name = "ROOT"
        RootNode.ImageKey = "ROOT"
        RootNode.SelectedImageKey = "ROOT"

        Dim SectionNode As System.Windows.Forms.TreeNode


        SectionNode = RootNode.Nodes.Add("CDP")
        SectionNode.Text = My.Resources.Centralini
        SectionNode.Name = "CDP"
        SectionNode.ImageKey = "CDP"
        SectionNode.SelectedImageKey = "CDP"

        SectionNode = RootNode.Nodes.Add("PE")
        SectionNode.Text = My.Resources.PI_TLC
        SectionNode.Name = "PE"
        SectionNode.ImageKey = "PE"
        SectionNode.SelectedImageKey = "PE"

        ' This node's Name, which is what SelectNodeTW receives, is "APP", while its icon uses the
        ' "APT" key.
        SectionNode = RootNode.Nodes.Add("APP")
        SectionNode.Name = "APP"
        SectionNode.Text = My.Resources.Appartamenti
        SectionNode.ImageKey = "APT"
        SectionNode.SelectedImageKey = "APT"

        SectionNode = RootNode.Nodes.Add("MEMBER")
        SectionNode.Name = "MEMBER"
        SectionNode.Text = My.Resources.MEMBERS
        SectionNode.ImageKey = "MEMBER"
        SectionNode.SelectedImageKey = "MEMBER"


        SectionNode = RootNode.Nodes.Add("BADGES")
        SectionNode.Name = "BADGES"
        SectionNode.Text = My.Resources.BADGES
        SectionNode.ImageKey = "BADGES"
        SectionNode.SelectedImageKey = "BADGES"

        ' For a Complesso project two extra nodes are added to TW.Nodes. That makes them top-level
        ' siblings of the root, outside the reach of RootNode.ExpandAll.
        If glID_TYPE_PRJ = enTypePRJ.Complesso Then
            SectionNode = TW.Nodes.Add("BLOCKS")
            SectionNode.Name = "BLOCKS"
            SectionNode.Text = My.Resources.BLOCKS
            SectionNode.ImageKey = "BLOCKS"
            SectionNode.SelectedImageKey = "BLOCKS"
            SectionNode = TW.Nodes.Add("BLOCKS_FLOORS")
            SectionNode.Name = "BLOCKS_FLOORS"
            SectionNode.Text = My.Resources.BLOCKS_FLOORS
            SectionNode.ImageKey = "BLOCKS_FLOORS"
            SectionNode.SelectedImageKey = "BLOCKS_FLOORS"
        End If

        RootNode.ExpandAll()
        TW.SelectedNode = RootNode
        SelectNodeTW(RootNode.Name)
    End Function

    ''' <summary>
    ''' Only left clicks select a section, and the node's Name is the key passed on.
    ''' </summary>
    Private Sub TW_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TW.NodeMouseClick
        If e.Button = MouseButtons.Left Then
            SelectNodeTW(e.Node.Name)
        End If
    End Sub

    ''' <summary>
    ''' The sender is late-bound and must expose Checked and Tag; its Tag, converted to Long, is the
    ''' view to load. Reacting only to the option that becomes checked means a switch between
    ''' options loads one view, not two.
    ''' </summary>
    Private Sub ViewOption_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.checked = True Then
            LoadView(CLng(sender.tag))
        End If
    End Sub

    ''' <summary>
    ''' A change to the visual style command replaces the scheme list with a single Office2003
    ''' scheme named "Default".
    ''' </summary>
    Private Sub commandManager_CommandControlValueChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles commandManager.CommandControlValueChanged
        Dim cs As JanusColorScheme
        Dim cc As New Color

        If e.Command.Key = cmdVisualStyle.Key Then
            VisualStyleManager1.ColorSchemes.Clear()
            If cc.IsEmpty Then
                cs = New JanusColorScheme("Default")
            Else
                cs = New JanusColorScheme("Default", cc)
            End If
            cs.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
            VisualStyleManager1.ColorSchemes.Add(cs)

        End If

    End Sub

    Private Sub cmdExit1_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdExit1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' With save disabled no project is open, so the new-project dialog opens without asking to
    ''' save first.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles cmdNew.Click
        Dim j As MsgBoxResult
        If cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.False Then
            j = vbYes

        Else
            j = MsgBox(My.Resources.SAVEPRJ, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, My.Resources.warning)
            Select Case j
                Case vbCancel
                    Exit Sub
                Case vbAbort
                Case vbRetry
                Case vbIgnore
                Case vbYes
                    ' A save that returns False leaves the current project in place and shows no
                    ' dialog.
                    If Not SaveDB() Then Exit Sub
                    j = vbYes
                Case vbNo
                    j = vbYes

            End Select
        End If
        ' Only Yes reaches the dialog, since Cancel and a save that did not happen have already
        ' left the method and No was turned into Yes.
        If j = MsgBoxResult.Yes Then

            ' The dialog is modal, and only OK creates the project. The new database is created,
            ' and the config table is emptied and given one row from glID_TYPE_PRJ, glNAME_PRJ and
            ' glID_SUBTYPE_PRJ, which GetConfigDB then reads back.
            ModGen.SetRight2Left(frmNewPrj)
            frmNewPrj.ShowDialog()
            If frmNewPrj.DialogResult = Windows.Forms.DialogResult.OK Then
                NewDB(False)
                AnA_CONFIGTableAdapter.DeleteAll()
                AnA_CONFIGTableAdapter.Insert(glID_TYPE_PRJ, glNAME_PRJ, glID_SUBTYPE_PRJ)
                GetConfigDB()
                SelectNodeTW("ROOT")
                TW.SelectedNode = TW.Nodes.Item("ROOT")
                ' The tree is rebuilt after the config is read because InitTWContact checks
                ' glID_TYPE_PRJ to decide whether to add the block nodes.
                InitTWContact()
                cmdSave.Enabled = Janus.Windows.UI.InheritableBoolean.True
                cmdSaveAs.Enabled = Janus.Windows.UI.InheritableBoolean.True
                CmdExpDB.Enabled = Janus.Windows.UI.InheritableBoolean.True
                ' Enabling the save commands marks a project as open, and clearing glPrjFileName
                ' leaves it with no file yet.
                glPrjFileName = ""
            End If
            ' The dialog form is disposed after each use, whatever its result.
            frmNewPrj.Dispose()
        End If

    End Sub

End Class
