''' <summary>
''' A two-page dialog for creating a new project. The first page takes the project name and a choice
''' between single-family and multi-family. The second page picks complex or condominium, and the
''' numbering kind for a complex. cmdOk's Tag ("NEXT" or empty) decides whether OK moves to the
''' second page or finishes. Finishing writes the type, subtype and name into the shared
''' glID_TYPE_PRJ, glID_SUBTYPE_PRJ and glNAME_PRJ globals and closes with DialogResult.OK, while
''' LoadData can prefill the controls from the stored configuration.
''' </summary>
Public Class frmNewPrj

   Private Sub OptCompoundMonoF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCompoundMonoF.CheckedChanged
      MakeOPT()
   End Sub

   Private Sub OptCompoundMultiF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCompoundMultiF.CheckedChanged
      MakeOPT()
   End Sub
   ''' <summary>
   ''' Sets OK's caption and Tag from the first-page choice: single-family gets an empty Tag, so OK
   ''' finishes at once; multi-family gets "NEXT", so cmdOk_Click shows the second page instead.
   ''' </summary>
   Private Sub MakeOPT()
      If OptCompoundMonoF.Checked Then
         cmdOk.Text = My.Resources.CMD_OK
         cmdOk.Tag = ""
         lblHelp.Text = My.Resources.HELP_MONOF
         lblHelpTitle.Text = My.Resources.HELP_MONOF_TITLE
      Else
         cmdOk.Text = My.Resources.CMD_NEXT
         cmdOk.Tag = "NEXT"
         lblHelp.Text = My.Resources.HELP_PLURIF
         lblHelpTitle.Text = My.Resources.HELP_PLURIF_TITLE

      End If
   End Sub
   ''' <summary>
   ''' The numbering options only apply to a complex, so they are enabled only while optCompoundBig
   ''' is checked.
   ''' </summary>
   Private Sub MakeOPT2()
      If optCompoundBig.Checked Then
         fraBigCompound.Enabled = True
         optNum.Enabled = True
         optAlphanumeric.Enabled = True
         lblHelp.Text = My.Resources.HELP_COMPLESSO
         lblHelpTitle.Text = My.Resources.HELP_COMPLESSO_TITLE

      Else
         fraBigCompound.Enabled = False
         optNum.Enabled = False
         optAlphanumeric.Enabled = False
         lblHelp.Text = My.Resources.HELP_CONDOMINIO
         lblHelpTitle.Text = My.Resources.HELP_CONDOMINIO_TITLE

      End If

   End Sub
   Private Sub OptCompoundCondominio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptCompoundCondominio.CheckedChanged
      MakeOPT2()
   End Sub

   Private Sub optCompoundBig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCompoundBig.CheckedChanged
      MakeOPT2()
   End Sub

   ''' <summary>
   ''' Syncs OK's caption and Tag with whichever first-page option is checked when the form opens.
   ''' </summary>
   Private Sub frmNewPrj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
      MakeOPT()
   End Sub

   Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
      Me.SuspendLayout()
      fraBuilding.Visible = True
      lblPrjName.Visible = True
      txtPrjName.Visible = True

      fraAddress.Visible = False

      cmdBack.Visible = False
      'NEW BUTTONS
      cmdOk.Text = My.Resources.CMD_NEXT
      cmdOk.Tag = "NEXT"
      ' Runs after the two lines above and overrides them, so with single-family checked, OK
      ' finishes directly again.
      MakeOPT()

      Me.ResumeLayout()
   End Sub

   Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
      ' An empty name blocks both moving to the second page and finishing.
      If txtPrjName.Text = "" Then
         MsgBox(My.Resources.NEWPRJ, MsgBoxStyle.Information, My.Resources.warning)
         txtPrjName.Focus()
         Exit Sub
      End If
      If cmdOk.Tag = "NEXT" Then
         Me.SuspendLayout()
         fraBuilding.Visible = False
         lblPrjName.Visible = False
         txtPrjName.Visible = False

         fraAddress.Visible = True

         cmdBack.Visible = True

         'NEW BUTTONS
         cmdOk.Text = My.Resources.CMD_OK
         cmdOk.Tag = ""
         MakeOPT2()

         Me.ResumeLayout()

      Else
         ' The subtype stays nD unless a complex with a checked numbering option is chosen.
         glID_SUBTYPE_PRJ = enSubTypePRJ.nD
         ' When finishing from the second page, single-family is unchecked, so the complex or
         ' condominium choice decides; if nothing matches, glID_TYPE_PRJ keeps its earlier value.
         If OptCompoundMonoF.Checked Then
            glID_TYPE_PRJ = enTypePRJ.Monofaligliare
         ElseIf optCompoundBig.Checked Then
            glID_TYPE_PRJ = enTypePRJ.Complesso
            If optNum.Checked Then
               glID_SUBTYPE_PRJ = enSubTypePRJ.Numerico
            ElseIf optAlphanumeric.Checked Then
               glID_SUBTYPE_PRJ = enSubTypePRJ.Alfanumerico
            End If
         ElseIf OptCompoundCondominio.Checked Then
            glID_TYPE_PRJ = enTypePRJ.Condominiale
         End If
         glNAME_PRJ = txtPrjName.Text

         ' Setting DialogResult lets the caller of ShowDialog tell a confirmed project from a
         ' cancelled one.
         Me.DialogResult = DialogResult.OK

         Me.Close()
      End If

   End Sub
   ''' <summary>
   ''' Walks every configuration row but keeps only the last row's values; with no rows, the name
   ''' stays empty and both ids stay 0.
   ''' </summary>
   Sub LoadData()
      Dim TmpIdtype As Integer = 0, TmpIdsubtype As Integer = 0, name As String = ""
      Dim row As DataRow
      Dim data As DataTable = FrmMain.AnA_CONFIGTableAdapter.GetData()
      If data.Rows.Count > 0 Then
         For Each row In data.Rows
            TmpIdtype = CInt(row("ID_TYPE"))
            TmpIdsubtype = CInt(row("ID_SUBTYPE"))
            name = CStr(row("DESCRI"))
         Next
      End If
      txtPrjName.Text = name
      ' A complex and a condominium are both multi-family on the first page, so OK goes on to the
      ' second page where their own choice is checked.
      Select Case TmpIdtype
         Case enTypePRJ.Complesso
            OptCompoundMultiF.Checked = True
            optCompoundBig.Checked = True
         Case enTypePRJ.Condominiale
            OptCompoundMultiF.Checked = True
            OptCompoundCondominio.Checked = True
         Case enTypePRJ.Monofaligliare
            OptCompoundMonoF.Checked = True
      End Select

      ' The subtype radio is set independently of the type, so it also takes effect when the type
      ' is not a complex.
      Select Case TmpIdsubtype
         Case enSubTypePRJ.Alfanumerico
            optAlphanumeric.Checked = True
         Case enSubTypePRJ.Numerico
            optNum.Checked = True
      End Select

   End Sub
End Class
