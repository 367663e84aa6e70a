' Fills the side option panel, uipContactFolderView, with radio buttons that pick how the selected
' section is shown, and loads that section's default view. SelectNodeTW maps a tree node name to
' pane visibility and to one MakeView4* builder. Each builder may first clear the panel's inner
' container, then stacks radio buttons downward from a top offset. Each button carries a CurView
' value in its Tag, is wired to ViewOption_CheckedChanged, and the default choice is passed
' straight to LoadView. Each builder returns the next free vertical position, so a caller passing
' ForceClear False could stack several groups in one panel.
Imports AlreRia.ModGen
Imports Janus.Windows.GridEX
Imports Janus.Data
Imports Janus.Windows.GridEX.EditControls
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Switches the main window to the section named by NodeName. A name that matches no Case
    ''' changes nothing beyond the grid edit cancel below.
    ''' </summary>
    Public Sub SelectNodeTW(ByVal NodeName As String)

        ' This handler also covers the MakeView4* calls. An error inside a builder abandons the
        ' rest of that builder, and execution resumes after the call here. For example, a Nothing
        ' CurrentRow on the next line is skipped silently rather than stopping the switch.
        On Error Resume Next
        ' Discards any uncommitted edit on the grid's current row, so half-edited values are not
        ' carried into the view that is about to be loaded.
        grdView.CurrentRow.CancelEdit()

        Select Case NodeName

            ' The root node shows the splash instead of any content. It also empties the option
            ' panel so no stale radio buttons stay clickable. This is the only case that closes
            ' uipContentDetail; the other cases leave it as it was.
            Case "ROOT"

                uipContent.Closed = True
                uipContentDetail.Closed = True
                uiSplash.Closed = False
                uipContactFolderView.InnerContainer.Controls.Clear()

            ' Every data section follows the same pattern: open the content pane, hide the splash,
            ' and rebuild the options from scratch. ForceClear True clears the panel, and a top of
            ' 0 is turned into the 4-pixel default margin.
            Case "CDP"

                uipContent.Closed = False
                uiSplash.Closed = True
                MakeView4CDP(True, 0)

            Case "PE"

                uipContent.Closed = False
                uiSplash.Closed = True
                MakeView4PE(True, 0)

            Case "APP"

                uipContent.Closed = False
                uiSplash.Closed = True
                MakeView4APP(True, 0)

            Case "MEMBER"

                uipContent.Closed = False
                uiSplash.Closed = True
                MakeView4MEMBER(True, 0)

            Case "BADGES"

                uipContent.Closed = False
                uiSplash.Closed = True
                MakeView4BADGE(True, 0)

            Case "BLOCKS"

                uipContent.Closed = False
                uiSplash.Closed = True
                MakeView4BLOCKS(True, 0)

            Case "BLOCKS_FLOORS"

                uipContent.Closed = False
                uiSplash.Closed = True
                MakeView4BLOCKS_FLOORS(True, 0)

        End Select
    End Sub

    ''' <summary>
    ''' Builds the single "logical address" option for the PE section. It returns the y coordinate
    ''' just below the added button.
    ''' </summary>
    Private Function MakeView4PE(ByVal ForceClear As Boolean, ByVal ButtonTop As Integer) As Integer
        Dim txtGruppo As String
        With uipContactFolderView
            If Not uipContactFolderView Is Nothing Then
                ' A zero top means a fresh start and becomes a 4-pixel margin, so a caller cannot
                ' place the first button at y = 0.
                If ButtonTop = 0 Then ButtonTop = 4
                With .InnerContainer
                    ' A fresh build clears the panel and leaves the label unprefixed. When
                    ' appending, the label is prefixed with My.Resources.PE & " - " so it can be
                    ' told apart from other stacked groups.
                    If ForceClear Then
                        .Controls.Clear()
                        txtGruppo = ""
                    Else
                        txtGruppo = My.Resources.PE & " - "
                    End If
                    .AutoScroll = True
                    Dim ucrb As New Janus.Windows.EditControls.UIRadioButton
                    ucrb.Text = txtGruppo & My.Resources.Indirizzo_Logico
                    ' The Tag holds the CurView value that identifies which view this button
                    ' stands for.
                    ucrb.Tag = CurView.vPE_SYSADDRESS
                    ucrb.BackColor = Color.Transparent
                    ucrb.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrb.WordWrap = False
                    ucrb.UseThemes = True
                    ' The width is the container width minus 15, and anchoring to both sides keeps
                    ' the button stretched as the panel resizes. For example, a 200-pixel panel
                    ' with a 13-pixel font gives a 185×17 button, so the next top becomes 4 + 17 =
                    ' 21.
                    ucrb.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrb.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrb.Location = New Point(8, ButtonTop)
                    ' Only a fresh build checks this button and loads its view; when appending,
                    ' the button is added unchecked and no view is loaded. Checked is set before
                    ' the handler is attached, so it does not raise ViewOption_CheckedChanged,
                    ' which is why LoadView is called directly.
                    If txtGruppo = "" Then ucrb.Checked = True : LoadView(CurView.vPE_SYSADDRESS)
                    ButtonTop += ucrb.Height
                    ' The handler is attached only after the initial state is set, so user clicks
                    ' reach ViewOption_CheckedChanged but the construction-time check does not.
                    AddHandler ucrb.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrb)


                End With
                .Closed = False
            Else
                .Closed = True
            End If
        End With
        Return (ButtonTop)
    End Function

    ''' <summary>
    ''' Same as MakeView4PE, but for the CDP section. It uses the CDP label prefix when appending
    ''' and CurView.vCDP_SYSADDRESS as the Tag.
    ''' </summary>
    Private Function MakeView4CDP(ByVal ForceClear As Boolean, ByVal ButtonTop As Integer) As Integer
        Dim txtGruppo As String
        With uipContactFolderView
            If Not uipContactFolderView Is Nothing Then
                If ButtonTop = 0 Then ButtonTop = 4
                With .InnerContainer
                    If ForceClear Then
                        .Controls.Clear()
                        txtGruppo = ""
                    Else
                        txtGruppo = My.Resources.CDP & " - "
                    End If
                    .AutoScroll = True
                    Dim ucrb As New Janus.Windows.EditControls.UIRadioButton

                    ucrb.Text = txtGruppo & My.Resources.Indirizzo_Logico
                    ucrb.Tag = CurView.vCDP_SYSADDRESS
                    ucrb.BackColor = Color.Transparent
                    ucrb.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrb.WordWrap = False
                    ucrb.UseThemes = True
                    ucrb.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrb.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrb.Location = New Point(8, ButtonTop)
                    ' As for PE, the button is checked and its view loaded only on a fresh build.
                    If txtGruppo = "" Then ucrb.Checked = True : LoadView(CurView.vCDP_SYSADDRESS)
                    ButtonTop += ucrb.Height
                    AddHandler ucrb.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrb)
                End With
                .Closed = False
            Else
                .Closed = True
            End If
        End With
        Return (ButtonTop)
    End Function

    ''' <summary>
    ''' Builds up to four badge options: logical address (depending on project type), function,
    ''' apartment address, and serial number. Serial number is always the default. txtGruppo is
    ''' empty on both branches, so here ForceClear only decides whether the panel is cleared first.
    ''' </summary>
    Private Function MakeView4BADGE(ByVal ForceClear As Boolean, ByVal ButtonTop As Integer) As Integer
        Dim txtGruppo As String
        With uipContactFolderView
            If Not uipContactFolderView Is Nothing Then
                If ButtonTop = 0 Then ButtonTop = 4
                With .InnerContainer
                    If ForceClear Then
                        .Controls.Clear()
                        txtGruppo = ""
                    Else
                        txtGruppo = ""
                    End If
                    .AutoScroll = True

                    ' The logical-address option exists only for Condominiale and Complesso
                    ' projects; for any other glID_TYPE_PRJ it is left out.
                    Select Case glID_TYPE_PRJ
                        Case ModGen.enTypePRJ.Condominiale, ModGen.enTypePRJ.Complesso
                            Dim ucrbLogicAddr As New Janus.Windows.EditControls.UIRadioButton
                            ucrbLogicAddr.Text = txtGruppo & My.Resources.BADGELOGICALADDR
                            ucrbLogicAddr.Tag = CurView.vBADGE_LOGIC_ADDR
                            ucrbLogicAddr.BackColor = Color.Transparent
                            ucrbLogicAddr.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                            ucrbLogicAddr.WordWrap = False
                            ucrbLogicAddr.UseThemes = True
                            ucrbLogicAddr.Size = New Size(.Width - 15, Me.Font.Height + 4)
                            ucrbLogicAddr.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                            ucrbLogicAddr.Location = New Point(8, ButtonTop)
                            ' ButtonTop only advances when a button is added, so leaving out the
                            ' logical-address button moves the rest up. With 17-pixel buttons from
                            ' top 4, the four tops are 4, 21, 38 and 55, returning 72. Without it,
                            ' the tops are 4, 21 and 38, returning 55.
                            ButtonTop += ucrbLogicAddr.Height
                            AddHandler ucrbLogicAddr.CheckedChanged, AddressOf ViewOption_CheckedChanged
                            .Controls.Add(ucrbLogicAddr)
                    End Select

                    Dim ucrbFunction As New Janus.Windows.EditControls.UIRadioButton
                    ucrbFunction.Text = txtGruppo & My.Resources.BADGEFUNCTION
                    ucrbFunction.Tag = CurView.vBADGE_FUNCTION
                    ucrbFunction.BackColor = Color.Transparent
                    ucrbFunction.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrbFunction.WordWrap = False
                    ucrbFunction.UseThemes = True
                    ucrbFunction.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrbFunction.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrbFunction.Location = New Point(8, ButtonTop)
                    ButtonTop += ucrbFunction.Height
                    AddHandler ucrbFunction.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrbFunction)

                    Dim ucrbSysAddr As New Janus.Windows.EditControls.UIRadioButton
                    ucrbSysAddr.Text = txtGruppo & My.Resources.Apt_Address
                    ucrbSysAddr.Tag = CurView.vBADGE_SYS_ADDR
                    ucrbSysAddr.BackColor = Color.Transparent
                    ucrbSysAddr.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrbSysAddr.WordWrap = False
                    ucrbSysAddr.UseThemes = True
                    ucrbSysAddr.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrbSysAddr.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrbSysAddr.Location = New Point(8, ButtonTop)
                    ButtonTop += ucrbSysAddr.Height
                    AddHandler ucrbSysAddr.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrbSysAddr)


                    Dim ucrbSerial As New Janus.Windows.EditControls.UIRadioButton
                    ucrbSerial.Text = txtGruppo & My.Resources.BADGESERIALNUMBER
                    ucrbSerial.Tag = CurView.vBADGE_SERIAL_NUMBER
                    ucrbSerial.BackColor = Color.Transparent
                    ucrbSerial.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrbSerial.WordWrap = False
                    ucrbSerial.UseThemes = True
                    ' The serial-number option is checked no matter what ForceClear says. This
                    ' happens before its handler is attached, so the initial state does not fire
                    ' ViewOption_CheckedChanged.
                    ucrbSerial.Checked = True
                    ucrbSerial.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrbSerial.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrbSerial.Location = New Point(8, ButtonTop)
                    ButtonTop += ucrbSerial.Height
                    ' The default badge view is loaded explicitly, and before the button joins the
                    ' panel, because setting Checked above triggers no handler.
                    LoadView(CurView.vBADGE_SERIAL_NUMBER)
                    AddHandler ucrbSerial.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrbSerial)

                End With
                .Closed = False
            Else
                .Closed = True
            End If
        End With
        Return (ButtonTop)
    End Function

    ''' <summary>
    ''' Builds the single block-description option. Unlike PE and CDP, it is checked and its view
    ''' loaded even when ForceClear is False.
    ''' </summary>
    Private Function MakeView4BLOCKS(ByVal ForceClear As Boolean, ByVal ButtonTop As Integer) As Integer
        Dim txtGruppo As String
        With uipContactFolderView
            If Not uipContactFolderView Is Nothing Then
                If ButtonTop = 0 Then ButtonTop = 4
                With .InnerContainer
                    If ForceClear Then
                        .Controls.Clear()
                        txtGruppo = ""
                    Else
                        txtGruppo = ""
                    End If
                    .AutoScroll = True
                    Dim ucrb As New Janus.Windows.EditControls.UIRadioButton
                    ucrb.Text = txtGruppo & My.Resources.DESCRI_BLOCKS
                    ucrb.Tag = CurView.vBLOCKS_DESCRI
                    ucrb.BackColor = Color.Transparent
                    ucrb.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrb.WordWrap = False
                    ucrb.UseThemes = True
                    ucrb.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrb.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrb.Location = New Point(8, ButtonTop)
                    ucrb.Checked = True
                    ButtonTop += ucrb.Height
                    ' The view is loaded directly because the button was checked before
                    ' ViewOption_CheckedChanged was attached.
                    LoadView(CurView.vBLOCKS_DESCRI)
                    AddHandler ucrb.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrb)

                End With
                .Closed = False
            Else
                .Closed = True
            End If
        End With
        Return (ButtonTop)
    End Function

    ''' <summary>
    ''' Builds the single option for the block floors list. It is always checked and always loads
    ''' CurView.vBLOCKS_FLOORS_DESCRI, whatever the value of ForceClear.
    ''' </summary>
    Private Function MakeView4BLOCKS_FLOORS(ByVal ForceClear As Boolean, ByVal ButtonTop As Integer) As Integer
        Dim txtGruppo As String
        With uipContactFolderView
            If Not uipContactFolderView Is Nothing Then
                If ButtonTop = 0 Then ButtonTop = 4
                With .InnerContainer
                    If ForceClear Then
                        .Controls.Clear()
                        txtGruppo = ""
                    Else
                        txtGruppo = ""
                    End If
                    .AutoScroll = True
                    Dim ucrb As New Janus.Windows.EditControls.UIRadioButton
                    ucrb.Text = txtGruppo & My.Resources.DESCRI_BLOCKS_FLOORS
                    ucrb.Tag = CurView.vBLOCKS_FLOORS_DESCRI
                    ucrb.BackColor = Color.Transparent
                    ucrb.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrb.WordWrap = False
                    ucrb.UseThemes = True
                    ucrb.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrb.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrb.Location = New Point(8, ButtonTop)
                    ucrb.Checked = True
                    ButtonTop += ucrb.Height
                    ' As in MakeView4BLOCKS, the initial check fires no handler, so LoadView
                    ' supplies the first view.
                    LoadView(CurView.vBLOCKS_FLOORS_DESCRI)
                    AddHandler ucrb.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrb)

                End With
                .Closed = False
            Else
                .Closed = True
            End If
        End With
        Return (ButtonTop)
    End Function

    ''' <summary>
    ''' Builds two member options. The alphabetical list is the checked default and is loaded at
    ''' once; the GROUPBYAPT grouping is added unchecked below it and is reached only through
    ''' ViewOption_CheckedChanged.
    ''' </summary>
    Private Function MakeView4MEMBER(ByVal ForceClear As Boolean, ByVal ButtonTop As Integer) As Integer
        Dim txtGruppo As String
        With uipContactFolderView
            If Not uipContactFolderView Is Nothing Then
                If ButtonTop = 0 Then ButtonTop = 4
                With .InnerContainer
                    If ForceClear Then
                        .Controls.Clear()
                        txtGruppo = ""
                    Else
                        txtGruppo = ""
                    End If
                    .AutoScroll = True
                    Dim ucrb As New Janus.Windows.EditControls.UIRadioButton
                    ucrb.Text = txtGruppo & My.Resources.Alfabetico
                    ucrb.Tag = CurView.vMEMBER_ALFABETICO
                    ucrb.BackColor = Color.Transparent
                    ucrb.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrb.WordWrap = False
                    ucrb.UseThemes = True
                    ucrb.Checked = True
                    ucrb.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrb.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrb.Location = New Point(8, ButtonTop)
                    ButtonTop += ucrb.Height
                    ' The alphabetical view is loaded here, before the second button exists, so
                    ' the grid is filled as soon as the member section opens.
                    LoadView(CurView.vMEMBER_ALFABETICO)
                    AddHandler ucrb.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrb)

                    Dim ucrb2 As New Janus.Windows.EditControls.UIRadioButton
                    ucrb2.Text = txtGruppo & My.Resources.GROUPBYAPT
                    ucrb2.Tag = CurView.vMEMBER_GROUP_APT
                    ucrb2.BackColor = Color.Transparent
                    ucrb2.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
                    ucrb2.WordWrap = False
                    ucrb2.UseThemes = True
                    ucrb2.Size = New Size(.Width - 15, Me.Font.Height + 4)
                    ucrb2.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    ucrb2.Location = New Point(8, ButtonTop)
                    ' The second button starts where the first one ended. From top 4 with 17-pixel
                    ' buttons, it sits at 21, and the function returns 38.
                    ButtonTop += ucrb2.Height
                    AddHandler ucrb2.CheckedChanged, AddressOf ViewOption_CheckedChanged
                    .Controls.Add(ucrb2)

                End With
                .Closed = False
            Else
                .Closed = True
            End If
        End With
        ' The returned top is just below the grouping button. A caller appending another group
        ' with ForceClear False would continue from here.
        Return (ButtonTop)
    End Function

End Class
