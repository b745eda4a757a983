<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ModelloMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.UHFMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.Tavola = New GradientPanel
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModelloMenu, Me.UHFMenu})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(960, 24)
        '
        'ModelloMenu
        '
        Me.ModelloMenu.Name = "ModelloMenu"
        Me.ModelloMenu.Text = "Model..."
        '
        'UHFMenu
        '
        Me.UHFMenu.Name = "UHFMenu"
        Me.UHFMenu.Text = "UHF inputs..."
        '
        'Logo
        '
        Me.Logo.Image = Global.BelmeTra.My.Resources.Resources.logo
        Me.Logo.Location = New System.Drawing.Point(12, 32)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(200, 60)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Logo.TabStop = False
        '
        'Tavola
        '
        Me.Tavola.Location = New System.Drawing.Point(12, 100)
        Me.Tavola.Name = "Tavola"
        Me.Tavola.Size = New System.Drawing.Size(936, 340)
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(960, 452)
        Me.Controls.Add(Me.Tavola)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "BelmeTra"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ModelloMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UHFMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Tavola As GradientPanel

End Class
