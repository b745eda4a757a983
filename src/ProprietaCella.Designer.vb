<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProprietaCella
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProprietaCella))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UHF3 = New System.Windows.Forms.RadioButton()
        Me.UHF2 = New System.Windows.Forms.RadioButton()
        Me.UHF1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TOff = New System.Windows.Forms.RadioButton()
        Me.TDigitale = New System.Windows.Forms.RadioButton()
        Me.TAnalogico = New System.Windows.Forms.RadioButton()
        Me.CHInizio = New System.Windows.Forms.NumericUpDown()
        Me.CHFine = New System.Windows.Forms.NumericUpDown()
        Me.Gain = New System.Windows.Forms.NumericUpDown()
        Me.CHInizio_ = New System.Windows.Forms.TrackBar()
        Me.CHFine_ = New System.Windows.Forms.TrackBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Gain_ = New System.Windows.Forms.TrackBar()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CHInizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHFine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHInizio_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHFine_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gain_, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleDescription = Nothing
        Me.OK_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.BackgroundImage = Nothing
        Me.OK_Button.Font = Nothing
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleDescription = Nothing
        Me.Cancel_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.BackgroundImage = Nothing
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = Nothing
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.UHF3)
        Me.GroupBox1.Controls.Add(Me.UHF2)
        Me.GroupBox1.Controls.Add(Me.UHF1)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'UHF3
        '
        Me.UHF3.AccessibleDescription = Nothing
        Me.UHF3.AccessibleName = Nothing
        resources.ApplyResources(Me.UHF3, "UHF3")
        Me.UHF3.BackgroundImage = Nothing
        Me.UHF3.Font = Nothing
        Me.UHF3.Name = "UHF3"
        Me.UHF3.TabStop = True
        Me.UHF3.UseVisualStyleBackColor = True
        '
        'UHF2
        '
        Me.UHF2.AccessibleDescription = Nothing
        Me.UHF2.AccessibleName = Nothing
        resources.ApplyResources(Me.UHF2, "UHF2")
        Me.UHF2.BackgroundImage = Nothing
        Me.UHF2.Font = Nothing
        Me.UHF2.Name = "UHF2"
        Me.UHF2.TabStop = True
        Me.UHF2.UseVisualStyleBackColor = True
        '
        'UHF1
        '
        Me.UHF1.AccessibleDescription = Nothing
        Me.UHF1.AccessibleName = Nothing
        resources.ApplyResources(Me.UHF1, "UHF1")
        Me.UHF1.BackgroundImage = Nothing
        Me.UHF1.Font = Nothing
        Me.UHF1.Name = "UHF1"
        Me.UHF1.TabStop = True
        Me.UHF1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.TOff)
        Me.GroupBox2.Controls.Add(Me.TDigitale)
        Me.GroupBox2.Controls.Add(Me.TAnalogico)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'TOff
        '
        Me.TOff.AccessibleDescription = Nothing
        Me.TOff.AccessibleName = Nothing
        resources.ApplyResources(Me.TOff, "TOff")
        Me.TOff.BackgroundImage = Nothing
        Me.TOff.Font = Nothing
        Me.TOff.Name = "TOff"
        Me.TOff.TabStop = True
        Me.TOff.UseVisualStyleBackColor = True
        '
        'TDigitale
        '
        Me.TDigitale.AccessibleDescription = Nothing
        Me.TDigitale.AccessibleName = Nothing
        resources.ApplyResources(Me.TDigitale, "TDigitale")
        Me.TDigitale.BackgroundImage = Nothing
        Me.TDigitale.Font = Nothing
        Me.TDigitale.Name = "TDigitale"
        Me.TDigitale.TabStop = True
        Me.TDigitale.UseVisualStyleBackColor = True
        '
        'TAnalogico
        '
        Me.TAnalogico.AccessibleDescription = Nothing
        Me.TAnalogico.AccessibleName = Nothing
        resources.ApplyResources(Me.TAnalogico, "TAnalogico")
        Me.TAnalogico.BackgroundImage = Nothing
        Me.TAnalogico.Font = Nothing
        Me.TAnalogico.Name = "TAnalogico"
        Me.TAnalogico.TabStop = True
        Me.TAnalogico.UseVisualStyleBackColor = True
        '
        'CHInizio
        '
        Me.CHInizio.AccessibleDescription = Nothing
        Me.CHInizio.AccessibleName = Nothing
        resources.ApplyResources(Me.CHInizio, "CHInizio")
        Me.CHInizio.Font = Nothing
        Me.CHInizio.Maximum = New Decimal(New Integer() {69, 0, 0, 0})
        Me.CHInizio.Minimum = New Decimal(New Integer() {21, 0, 0, 0})
        Me.CHInizio.Name = "CHInizio"
        Me.CHInizio.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'CHFine
        '
        Me.CHFine.AccessibleDescription = Nothing
        Me.CHFine.AccessibleName = Nothing
        resources.ApplyResources(Me.CHFine, "CHFine")
        Me.CHFine.Font = Nothing
        Me.CHFine.Maximum = New Decimal(New Integer() {69, 0, 0, 0})
        Me.CHFine.Minimum = New Decimal(New Integer() {21, 0, 0, 0})
        Me.CHFine.Name = "CHFine"
        Me.CHFine.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'Gain
        '
        Me.Gain.AccessibleDescription = Nothing
        Me.Gain.AccessibleName = Nothing
        resources.ApplyResources(Me.Gain, "Gain")
        Me.Gain.Font = Nothing
        Me.Gain.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Gain.Name = "Gain"
        '
        'CHInizio_
        '
        Me.CHInizio_.AccessibleDescription = Nothing
        Me.CHInizio_.AccessibleName = Nothing
        resources.ApplyResources(Me.CHInizio_, "CHInizio_")
        Me.CHInizio_.BackgroundImage = Nothing
        Me.CHInizio_.Font = Nothing
        Me.CHInizio_.Maximum = 69
        Me.CHInizio_.Minimum = 21
        Me.CHInizio_.Name = "CHInizio_"
        Me.CHInizio_.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.CHInizio_.Value = 21
        '
        'CHFine_
        '
        Me.CHFine_.AccessibleDescription = Nothing
        Me.CHFine_.AccessibleName = Nothing
        resources.ApplyResources(Me.CHFine_, "CHFine_")
        Me.CHFine_.BackgroundImage = Nothing
        Me.CHFine_.Font = Nothing
        Me.CHFine_.Maximum = 69
        Me.CHFine_.Minimum = 21
        Me.CHFine_.Name = "CHFine_"
        Me.CHFine_.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.CHFine_.Value = 21
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Gain_
        '
        Me.Gain_.AccessibleDescription = Nothing
        Me.Gain_.AccessibleName = Nothing
        resources.ApplyResources(Me.Gain_, "Gain_")
        Me.Gain_.BackgroundImage = Nothing
        Me.Gain_.Font = Nothing
        Me.Gain_.Maximum = 20
        Me.Gain_.Name = "Gain_"
        Me.Gain_.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'ProprietaCella
        '
        Me.AcceptButton = Me.OK_Button
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Gain_)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CHFine_)
        Me.Controls.Add(Me.CHInizio_)
        Me.Controls.Add(Me.Gain)
        Me.Controls.Add(Me.CHFine)
        Me.Controls.Add(Me.CHInizio)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProprietaCella"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CHInizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHFine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHInizio_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHFine_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gain_, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UHF3 As System.Windows.Forms.RadioButton
    Friend WithEvents UHF2 As System.Windows.Forms.RadioButton
    Friend WithEvents UHF1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TOff As System.Windows.Forms.RadioButton
    Friend WithEvents TDigitale As System.Windows.Forms.RadioButton
    Friend WithEvents TAnalogico As System.Windows.Forms.RadioButton
    Friend WithEvents CHInizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents CHFine As System.Windows.Forms.NumericUpDown
    Friend WithEvents Gain As System.Windows.Forms.NumericUpDown
    Friend WithEvents CHInizio_ As System.Windows.Forms.TrackBar
    Friend WithEvents CHFine_ As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Gain_ As System.Windows.Forms.TrackBar

End Class
