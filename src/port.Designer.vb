Partial Public Class port
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSave = New System.Windows.Forms.Button
        Me.LocalSubnetRadio = New System.Windows.Forms.RadioButton
        Me.InternetRadio = New System.Windows.Forms.RadioButton
        Me.CustomRadio = New System.Windows.Forms.RadioButton
        Me.cmbProt = New System.Windows.Forms.ComboBox
        Me.txtCustom = New System.Windows.Forms.TextBox
        Me.cbEnabled = New System.Windows.Forms.CheckBox
        Me.txtRule = New System.Windows.Forms.TextBox
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lcustom = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Location = New System.Drawing.Point(280, 208)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        '
        'LocalSubnetRadio
        '
        Me.LocalSubnetRadio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LocalSubnetRadio.Location = New System.Drawing.Point(16, 112)
        Me.LocalSubnetRadio.Name = "LocalSubnetRadio"
        Me.LocalSubnetRadio.TabIndex = 1
        Me.LocalSubnetRadio.Text = "LocalSubnet"
        '
        'InternetRadio
        '
        Me.InternetRadio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.InternetRadio.Location = New System.Drawing.Point(16, 136)
        Me.InternetRadio.Name = "InternetRadio"
        Me.InternetRadio.TabIndex = 2
        Me.InternetRadio.Text = "Internet"
        '
        'CustomRadio
        '
        Me.CustomRadio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CustomRadio.Location = New System.Drawing.Point(16, 160)
        Me.CustomRadio.Name = "CustomRadio"
        Me.CustomRadio.TabIndex = 3
        Me.CustomRadio.Text = "Custom"
        '
        'cmbProt
        '
        Me.cmbProt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cmbProt.Items.AddRange(New Object() {"TCP", "UDP", "*"})
        Me.cmbProt.Location = New System.Drawing.Point(224, 32)
        Me.cmbProt.Name = "cmbProt"
        Me.cmbProt.Size = New System.Drawing.Size(121, 21)
        Me.cmbProt.TabIndex = 4
        '
        'txtCustom
        '
        Me.txtCustom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom.Location = New System.Drawing.Point(176, 160)
        Me.txtCustom.Name = "txtCustom"
        Me.txtCustom.Size = New System.Drawing.Size(176, 20)
        Me.txtCustom.TabIndex = 5
        Me.txtCustom.Text = ""
        Me.txtCustom.Visible = False
        '
        'cbEnabled
        '
        Me.cbEnabled.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbEnabled.Location = New System.Drawing.Point(16, 200)
        Me.cbEnabled.Name = "cbEnabled"
        Me.cbEnabled.TabIndex = 6
        Me.cbEnabled.Text = "Enabled"
        '
        'txtRule
        '
        Me.txtRule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRule.Location = New System.Drawing.Point(16, 32)
        Me.txtRule.Name = "txtRule"
        Me.txtRule.Size = New System.Drawing.Size(136, 20)
        Me.txtRule.TabIndex = 7
        Me.txtRule.Text = ""
        '
        'txtPort
        '
        Me.txtPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPort.Location = New System.Drawing.Point(160, 32)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(48, 20)
        Me.txtPort.TabIndex = 8
        Me.txtPort.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Description"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Port"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(224, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Protocol"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Scope"
        '
        'lcustom
        '
        Me.lcustom.Location = New System.Drawing.Point(176, 136)
        Me.lcustom.Name = "lcustom"
        Me.lcustom.Size = New System.Drawing.Size(152, 23)
        Me.lcustom.TabIndex = 13
        Me.lcustom.Text = "Custom IP or Ranges"
        Me.lcustom.Visible = False
        '
        'port
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(363, 240)
        Me.Controls.Add(Me.lcustom)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.txtRule)
        Me.Controls.Add(Me.txtCustom)
        Me.Controls.Add(Me.cbEnabled)
        Me.Controls.Add(Me.cmbProt)
        Me.Controls.Add(Me.CustomRadio)
        Me.Controls.Add(Me.InternetRadio)
        Me.Controls.Add(Me.LocalSubnetRadio)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "port"
        Me.ShowInTaskbar = False
        Me.Text = "Add a Port"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents LocalSubnetRadio As System.Windows.Forms.RadioButton
    Friend WithEvents InternetRadio As System.Windows.Forms.RadioButton
    Friend WithEvents CustomRadio As System.Windows.Forms.RadioButton
    Friend WithEvents cmbProt As System.Windows.Forms.ComboBox
    Friend WithEvents cbEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents txtRule As System.Windows.Forms.TextBox
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCustom As System.Windows.Forms.TextBox
    Friend WithEvents lcustom As System.Windows.Forms.Label
End Class
