<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UHFInput
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UHFInput))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TeleAlim12_24 = New System.Windows.Forms.TrackBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.UHF1_Dinamica_t = New System.Windows.Forms.NumericUpDown
        Me.UHF1_dinamica = New System.Windows.Forms.TrackBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.UHF1_ON = New System.Windows.Forms.TrackBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.UHF2_dinamica = New System.Windows.Forms.TrackBar
        Me.UHF2_Dinamica_t = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.UHF2_ON = New System.Windows.Forms.TrackBar
        Me.GUHF3 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.UHF3_dinamica = New System.Windows.Forms.TrackBar
        Me.UHF3_Dinamica_t = New System.Windows.Forms.NumericUpDown
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.UHF3_ON = New System.Windows.Forms.TrackBar
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TeleAlim12_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UHF1_Dinamica_t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UHF1_dinamica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UHF1_ON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.UHF2_dinamica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UHF2_Dinamica_t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UHF2_ON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GUHF3.SuspendLayout()
        CType(Me.UHF3_dinamica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UHF3_Dinamica_t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UHF3_ON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TeleAlim12_24
        '
        resources.ApplyResources(Me.TeleAlim12_24, "TeleAlim12_24")
        Me.TeleAlim12_24.Maximum = 1
        Me.TeleAlim12_24.Name = "TeleAlim12_24"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'UHF1_Dinamica_t
        '
        resources.ApplyResources(Me.UHF1_Dinamica_t, "UHF1_Dinamica_t")
        Me.UHF1_Dinamica_t.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.UHF1_Dinamica_t.Name = "UHF1_Dinamica_t"
        '
        'UHF1_dinamica
        '
        resources.ApplyResources(Me.UHF1_dinamica, "UHF1_dinamica")
        Me.UHF1_dinamica.Maximum = 20
        Me.UHF1_dinamica.Name = "UHF1_dinamica"
        Me.UHF1_dinamica.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'UHF1_ON
        '
        resources.ApplyResources(Me.UHF1_ON, "UHF1_ON")
        Me.UHF1_ON.Maximum = 1
        Me.UHF1_ON.Name = "UHF1_ON"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.UHF1_dinamica)
        Me.GroupBox1.Controls.Add(Me.UHF1_Dinamica_t)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.UHF1_ON)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.UHF2_dinamica)
        Me.GroupBox2.Controls.Add(Me.UHF2_Dinamica_t)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.UHF2_ON)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'UHF2_dinamica
        '
        resources.ApplyResources(Me.UHF2_dinamica, "UHF2_dinamica")
        Me.UHF2_dinamica.Maximum = 20
        Me.UHF2_dinamica.Name = "UHF2_dinamica"
        Me.UHF2_dinamica.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'UHF2_Dinamica_t
        '
        resources.ApplyResources(Me.UHF2_Dinamica_t, "UHF2_Dinamica_t")
        Me.UHF2_Dinamica_t.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.UHF2_Dinamica_t.Name = "UHF2_Dinamica_t"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'UHF2_ON
        '
        resources.ApplyResources(Me.UHF2_ON, "UHF2_ON")
        Me.UHF2_ON.Maximum = 1
        Me.UHF2_ON.Name = "UHF2_ON"
        '
        'GUHF3
        '
        Me.GUHF3.Controls.Add(Me.Label20)
        Me.GUHF3.Controls.Add(Me.Label21)
        Me.GUHF3.Controls.Add(Me.Label15)
        Me.GUHF3.Controls.Add(Me.Label11)
        Me.GUHF3.Controls.Add(Me.UHF3_dinamica)
        Me.GUHF3.Controls.Add(Me.UHF3_Dinamica_t)
        Me.GUHF3.Controls.Add(Me.Label12)
        Me.GUHF3.Controls.Add(Me.Label13)
        Me.GUHF3.Controls.Add(Me.UHF3_ON)
        resources.ApplyResources(Me.GUHF3, "GUHF3")
        Me.GUHF3.Name = "GUHF3"
        Me.GUHF3.TabStop = False
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'UHF3_dinamica
        '
        resources.ApplyResources(Me.UHF3_dinamica, "UHF3_dinamica")
        Me.UHF3_dinamica.Maximum = 20
        Me.UHF3_dinamica.Name = "UHF3_dinamica"
        Me.UHF3_dinamica.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'UHF3_Dinamica_t
        '
        resources.ApplyResources(Me.UHF3_Dinamica_t, "UHF3_Dinamica_t")
        Me.UHF3_Dinamica_t.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.UHF3_Dinamica_t.Name = "UHF3_Dinamica_t"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'UHF3_ON
        '
        resources.ApplyResources(Me.UHF3_ON, "UHF3_ON")
        Me.UHF3_ON.Maximum = 1
        Me.UHF3_ON.Name = "UHF3_ON"
        '
        'UHFInput
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.GUHF3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TeleAlim12_24)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UHFInput"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.TeleAlim12_24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UHF1_Dinamica_t, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UHF1_dinamica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UHF1_ON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.UHF2_dinamica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UHF2_Dinamica_t, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UHF2_ON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GUHF3.ResumeLayout(False)
        Me.GUHF3.PerformLayout()
        CType(Me.UHF3_dinamica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UHF3_Dinamica_t, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UHF3_ON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TeleAlim12_24 As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UHF1_Dinamica_t As System.Windows.Forms.NumericUpDown
    Friend WithEvents UHF1_dinamica As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UHF1_ON As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UHF2_dinamica As System.Windows.Forms.TrackBar
    Friend WithEvents UHF2_Dinamica_t As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents UHF2_ON As System.Windows.Forms.TrackBar
    Friend WithEvents GUHF3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents UHF3_dinamica As System.Windows.Forms.TrackBar
    Friend WithEvents UHF3_Dinamica_t As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents UHF3_ON As System.Windows.Forms.TrackBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

End Class
