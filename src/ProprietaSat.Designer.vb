<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProprietaSat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProprietaSat))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Tiltl = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.P_OFF = New System.Windows.Forms.RadioButton
        Me.P_14_0 = New System.Windows.Forms.RadioButton
        Me.P_18_0 = New System.Windows.Forms.RadioButton
        Me.P_14_22 = New System.Windows.Forms.RadioButton
        Me.P_18_22 = New System.Windows.Forms.RadioButton
        Me.Gain = New System.Windows.Forms.TrackBar
        Me.Tilt = New System.Windows.Forms.TrackBar
        Me.Gain_t = New System.Windows.Forms.NumericUpDown
        Me.Tilt_t = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tilt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gain_t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tilt_t, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Tiltl
        '
        resources.ApplyResources(Me.Tiltl, "Tiltl")
        Me.Tiltl.Name = "Tiltl"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'P_OFF
        '
        resources.ApplyResources(Me.P_OFF, "P_OFF")
        Me.P_OFF.Name = "P_OFF"
        Me.P_OFF.TabStop = True
        Me.P_OFF.UseVisualStyleBackColor = True
        '
        'P_14_0
        '
        resources.ApplyResources(Me.P_14_0, "P_14_0")
        Me.P_14_0.Name = "P_14_0"
        Me.P_14_0.TabStop = True
        Me.P_14_0.UseVisualStyleBackColor = True
        '
        'P_18_0
        '
        resources.ApplyResources(Me.P_18_0, "P_18_0")
        Me.P_18_0.Name = "P_18_0"
        Me.P_18_0.TabStop = True
        Me.P_18_0.UseVisualStyleBackColor = True
        '
        'P_14_22
        '
        resources.ApplyResources(Me.P_14_22, "P_14_22")
        Me.P_14_22.Name = "P_14_22"
        Me.P_14_22.TabStop = True
        Me.P_14_22.UseVisualStyleBackColor = True
        '
        'P_18_22
        '
        resources.ApplyResources(Me.P_18_22, "P_18_22")
        Me.P_18_22.Name = "P_18_22"
        Me.P_18_22.TabStop = True
        Me.P_18_22.UseVisualStyleBackColor = True
        '
        'Gain
        '
        Me.Gain.LargeChange = 1
        resources.ApplyResources(Me.Gain, "Gain")
        Me.Gain.Maximum = 20
        Me.Gain.Name = "Gain"
        Me.Gain.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Tilt
        '
        resources.ApplyResources(Me.Tilt, "Tilt")
        Me.Tilt.Maximum = 20
        Me.Tilt.Name = "Tilt"
        Me.Tilt.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.Tilt.Value = 20
        '
        'Gain_t
        '
        resources.ApplyResources(Me.Gain_t, "Gain_t")
        Me.Gain_t.Name = "Gain_t"
        '
        'Tilt_t
        '
        resources.ApplyResources(Me.Tilt_t, "Tilt_t")
        Me.Tilt_t.Name = "Tilt_t"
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
        'ProprietaSat
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tilt_t)
        Me.Controls.Add(Me.Gain_t)
        Me.Controls.Add(Me.Tilt)
        Me.Controls.Add(Me.Gain)
        Me.Controls.Add(Me.P_18_22)
        Me.Controls.Add(Me.P_14_22)
        Me.Controls.Add(Me.P_18_0)
        Me.Controls.Add(Me.P_14_0)
        Me.Controls.Add(Me.P_OFF)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Tiltl)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProprietaSat"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tilt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gain_t, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tilt_t, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Tiltl As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents P_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents P_14_0 As System.Windows.Forms.RadioButton
    Friend WithEvents P_18_0 As System.Windows.Forms.RadioButton
    Friend WithEvents P_14_22 As System.Windows.Forms.RadioButton
    Friend WithEvents P_18_22 As System.Windows.Forms.RadioButton
    Friend WithEvents Gain As System.Windows.Forms.TrackBar
    Friend WithEvents Tilt As System.Windows.Forms.TrackBar
    Friend WithEvents Gain_t As System.Windows.Forms.NumericUpDown
    Friend WithEvents Tilt_t As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
