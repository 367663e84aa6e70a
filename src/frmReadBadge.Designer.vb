<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReadBadge
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReadBadge))
        Me.COMM1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ExplorerBar1 = New Janus.Windows.ExplorerBar.ExplorerBar
        Me.lblERROR = New System.Windows.Forms.Label
        Me.cmdReTry = New System.Windows.Forms.Button
        Me.cmdAbort = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblOpe = New System.Windows.Forms.Label
        Me.lblEsito = New System.Windows.Forms.Label
        Me.lblTipoBadge = New System.Windows.Forms.Label
        Me.lblColore = New System.Windows.Forms.Label
        Me.lblSN = New System.Windows.Forms.Label
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExplorerBar1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.Controls.Add(Me.lblERROR)
        Me.ExplorerBar1.Controls.Add(Me.cmdReTry)
        Me.ExplorerBar1.Controls.Add(Me.cmdAbort)
        Me.ExplorerBar1.Controls.Add(Me.Label1)
        Me.ExplorerBar1.Controls.Add(Me.PictureBox1)
        Me.ExplorerBar1.Controls.Add(Me.lblOpe)
        Me.ExplorerBar1.Controls.Add(Me.lblEsito)
        Me.ExplorerBar1.Controls.Add(Me.lblTipoBadge)
        Me.ExplorerBar1.Controls.Add(Me.lblColore)
        Me.ExplorerBar1.Controls.Add(Me.lblSN)
        resources.ApplyResources(Me.ExplorerBar1, "ExplorerBar1")
        Me.ExplorerBar1.Name = "ExplorerBar1"
        '
        'lblERROR
        '
        Me.lblERROR.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblERROR, "lblERROR")
        Me.lblERROR.ForeColor = System.Drawing.Color.Red
        Me.lblERROR.Name = "lblERROR"
        '
        'cmdReTry
        '
        resources.ApplyResources(Me.cmdReTry, "cmdReTry")
        Me.cmdReTry.Name = "cmdReTry"
        Me.cmdReTry.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.cmdAbort, "cmdAbort")
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = Global.AlreRia.My.Resources.Resources.badge_prox
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lblOpe
        '
        Me.lblOpe.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblOpe, "lblOpe")
        Me.lblOpe.ForeColor = System.Drawing.Color.White
        Me.lblOpe.Name = "lblOpe"
        '
        'lblEsito
        '
        Me.lblEsito.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblEsito, "lblEsito")
        Me.lblEsito.ForeColor = System.Drawing.Color.White
        Me.lblEsito.Name = "lblEsito"
        '
        'lblTipoBadge
        '
        Me.lblTipoBadge.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblTipoBadge, "lblTipoBadge")
        Me.lblTipoBadge.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoBadge.Name = "lblTipoBadge"
        '
        'lblColore
        '
        Me.lblColore.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblColore, "lblColore")
        Me.lblColore.ForeColor = System.Drawing.Color.Blue
        Me.lblColore.Name = "lblColore"
        '
        'lblSN
        '
        Me.lblSN.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lblSN, "lblSN")
        Me.lblSN.ForeColor = System.Drawing.Color.Blue
        Me.lblSN.Name = "lblSN"
        '
        'frmReadBadge
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAbort
        Me.Controls.Add(Me.ExplorerBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReadBadge"
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExplorerBar1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents COMM1 As System.IO.Ports.SerialPort
    Friend WithEvents ExplorerBar1 As Janus.Windows.ExplorerBar.ExplorerBar
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents lblColore As System.Windows.Forms.Label
    Friend WithEvents lblTipoBadge As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblEsito As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOpe As System.Windows.Forms.Label
    Friend WithEvents cmdReTry As System.Windows.Forms.Button
    Friend WithEvents lblERROR As System.Windows.Forms.Label
End Class
