<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewPrj
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante Progettazione del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewPrj))
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.fraBuilding = New System.Windows.Forms.GroupBox
        Me.OptCompoundMultiF = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.OptCompoundMonoF = New System.Windows.Forms.RadioButton
        Me.fraBigCompound = New System.Windows.Forms.GroupBox
        Me.optAlphanumeric = New System.Windows.Forms.RadioButton
        Me.optNum = New System.Windows.Forms.RadioButton
        Me.optCompoundBig = New System.Windows.Forms.RadioButton
        Me.OptCompoundCondominio = New System.Windows.Forms.RadioButton
        Me.lblPrjName = New System.Windows.Forms.Label
        Me.txtPrjName = New System.Windows.Forms.TextBox
        Me.fraAddress = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.cmdBack = New System.Windows.Forms.Button
        Me.lblHelpTitle = New System.Windows.Forms.Label
        Me.fraBuilding.SuspendLayout()
        Me.fraBigCompound.SuspendLayout()
        Me.fraAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOk
        '
        resources.ApplyResources(Me.cmdOk, "cmdOk")
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'fraBuilding
        '
        Me.fraBuilding.Controls.Add(Me.OptCompoundMultiF)
        Me.fraBuilding.Controls.Add(Me.Label2)
        Me.fraBuilding.Controls.Add(Me.OptCompoundMonoF)
        resources.ApplyResources(Me.fraBuilding, "fraBuilding")
        Me.fraBuilding.Name = "fraBuilding"
        Me.fraBuilding.TabStop = False
        '
        'OptCompoundMultiF
        '
        resources.ApplyResources(Me.OptCompoundMultiF, "OptCompoundMultiF")
        Me.OptCompoundMultiF.Name = "OptCompoundMultiF"
        Me.OptCompoundMultiF.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'OptCompoundMonoF
        '
        Me.OptCompoundMonoF.Checked = True
        resources.ApplyResources(Me.OptCompoundMonoF, "OptCompoundMonoF")
        Me.OptCompoundMonoF.Name = "OptCompoundMonoF"
        Me.OptCompoundMonoF.TabStop = True
        Me.OptCompoundMonoF.UseVisualStyleBackColor = True
        '
        'fraBigCompound
        '
        Me.fraBigCompound.Controls.Add(Me.optAlphanumeric)
        Me.fraBigCompound.Controls.Add(Me.optNum)
        resources.ApplyResources(Me.fraBigCompound, "fraBigCompound")
        Me.fraBigCompound.Name = "fraBigCompound"
        Me.fraBigCompound.TabStop = False
        '
        'optAlphanumeric
        '
        resources.ApplyResources(Me.optAlphanumeric, "optAlphanumeric")
        Me.optAlphanumeric.Name = "optAlphanumeric"
        Me.optAlphanumeric.UseVisualStyleBackColor = True
        '
        'optNum
        '
        resources.ApplyResources(Me.optNum, "optNum")
        Me.optNum.Checked = True
        Me.optNum.Name = "optNum"
        Me.optNum.TabStop = True
        Me.optNum.UseVisualStyleBackColor = True
        '
        'optCompoundBig
        '
        resources.ApplyResources(Me.optCompoundBig, "optCompoundBig")
        Me.optCompoundBig.Name = "optCompoundBig"
        Me.optCompoundBig.UseVisualStyleBackColor = True
        '
        'OptCompoundCondominio
        '
        Me.OptCompoundCondominio.Checked = True
        resources.ApplyResources(Me.OptCompoundCondominio, "OptCompoundCondominio")
        Me.OptCompoundCondominio.Name = "OptCompoundCondominio"
        Me.OptCompoundCondominio.TabStop = True
        Me.OptCompoundCondominio.UseVisualStyleBackColor = True
        '
        'lblPrjName
        '
        resources.ApplyResources(Me.lblPrjName, "lblPrjName")
        Me.lblPrjName.Name = "lblPrjName"
        '
        'txtPrjName
        '
        resources.ApplyResources(Me.txtPrjName, "txtPrjName")
        Me.txtPrjName.Name = "txtPrjName"
        '
        'fraAddress
        '
        Me.fraAddress.Controls.Add(Me.Label3)
        Me.fraAddress.Controls.Add(Me.fraBigCompound)
        Me.fraAddress.Controls.Add(Me.OptCompoundCondominio)
        Me.fraAddress.Controls.Add(Me.optCompoundBig)
        resources.ApplyResources(Me.fraAddress, "fraAddress")
        Me.fraAddress.Name = "fraAddress"
        Me.fraAddress.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'lblHelp
        '
        Me.lblHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.lblHelp, "lblHelp")
        Me.lblHelp.Name = "lblHelp"
        '
        'cmdBack
        '
        resources.ApplyResources(Me.cmdBack, "cmdBack")
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'lblHelpTitle
        '
        Me.lblHelpTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.lblHelpTitle, "lblHelpTitle")
        Me.lblHelpTitle.Name = "lblHelpTitle"
        '
        'frmNewPrj
        '
        Me.AcceptButton = Me.cmdOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ControlBox = False
        Me.Controls.Add(Me.fraAddress)
        Me.Controls.Add(Me.lblHelpTitle)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.txtPrjName)
        Me.Controls.Add(Me.lblPrjName)
        Me.Controls.Add(Me.fraBuilding)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmNewPrj"
        Me.fraBuilding.ResumeLayout(False)
        Me.fraBigCompound.ResumeLayout(False)
        Me.fraBigCompound.PerformLayout()
        Me.fraAddress.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents fraBuilding As System.Windows.Forms.GroupBox
    Friend WithEvents lblPrjName As System.Windows.Forms.Label
    Friend WithEvents txtPrjName As System.Windows.Forms.TextBox
    Friend WithEvents fraBigCompound As System.Windows.Forms.GroupBox
    Friend WithEvents optCompoundBig As System.Windows.Forms.RadioButton
    Friend WithEvents OptCompoundCondominio As System.Windows.Forms.RadioButton
    Friend WithEvents OptCompoundMonoF As System.Windows.Forms.RadioButton
    Friend WithEvents optAlphanumeric As System.Windows.Forms.RadioButton
    Friend WithEvents optNum As System.Windows.Forms.RadioButton
    Friend WithEvents fraAddress As System.Windows.Forms.GroupBox
    Friend WithEvents OptCompoundMultiF As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents lblHelpTitle As System.Windows.Forms.Label
End Class
