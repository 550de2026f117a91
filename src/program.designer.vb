<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class program
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRule As System.Windows.Forms.TextBox
    Friend WithEvents txtCustom As System.Windows.Forms.TextBox
    Friend WithEvents cbEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents CustomRadio As System.Windows.Forms.RadioButton
    Friend WithEvents InternetRadio As System.Windows.Forms.RadioButton
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents LocalSubnetRadio As System.Windows.Forms.RadioButton
    Friend WithEvents BrowseDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents lcustom As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lcustom = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.txtRule = New System.Windows.Forms.TextBox()
        Me.txtCustom = New System.Windows.Forms.TextBox()
        Me.cbEnabled = New System.Windows.Forms.CheckBox()
        Me.CustomRadio = New System.Windows.Forms.RadioButton()
        Me.InternetRadio = New System.Windows.Forms.RadioButton()
        Me.LocalSubnetRadio = New System.Windows.Forms.RadioButton()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.BrowseDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'lcustom
        '
        Me.lcustom.Location = New System.Drawing.Point(172, 137)
        Me.lcustom.Name = "lcustom"
        Me.lcustom.Size = New System.Drawing.Size(152, 23)
        Me.lcustom.TabIndex = 27
        Me.lcustom.Text = "Custom IP or Ranges"
        Me.lcustom.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Scope"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 23)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Path"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Description"
        '
        'txtPath
        '
        Me.txtPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPath.Location = New System.Drawing.Point(8, 64)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(240, 20)
        Me.txtPath.TabIndex = 22
        Me.txtPath.Text = ""
        '
        'txtRule
        '
        Me.txtRule.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRule.Location = New System.Drawing.Point(8, 24)
        Me.txtRule.Name = "txtRule"
        Me.txtRule.Size = New System.Drawing.Size(136, 20)
        Me.txtRule.TabIndex = 21
        Me.txtRule.Text = ""
        '
        'txtCustom
        '
        Me.txtCustom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustom.Location = New System.Drawing.Point(172, 161)
        Me.txtCustom.Name = "txtCustom"
        Me.txtCustom.Size = New System.Drawing.Size(176, 20)
        Me.txtCustom.TabIndex = 19
        Me.txtCustom.Text = ""
        Me.txtCustom.Visible = False
        '
        'cbEnabled
        '
        Me.cbEnabled.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbEnabled.Location = New System.Drawing.Point(12, 201)
        Me.cbEnabled.Name = "cbEnabled"
        Me.cbEnabled.TabIndex = 20
        Me.cbEnabled.Text = "Enabled"
        '
        'CustomRadio
        '
        Me.CustomRadio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CustomRadio.Location = New System.Drawing.Point(12, 161)
        Me.CustomRadio.Name = "CustomRadio"
        Me.CustomRadio.TabIndex = 17
        Me.CustomRadio.Text = "Custom"
        '
        'InternetRadio
        '
        Me.InternetRadio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.InternetRadio.Location = New System.Drawing.Point(12, 137)
        Me.InternetRadio.Name = "InternetRadio"
        Me.InternetRadio.TabIndex = 16
        Me.InternetRadio.Text = "Internet"
        '
        'LocalSubnetRadio
        '
        Me.LocalSubnetRadio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LocalSubnetRadio.Location = New System.Drawing.Point(12, 113)
        Me.LocalSubnetRadio.Name = "LocalSubnetRadio"
        Me.LocalSubnetRadio.TabIndex = 15
        Me.LocalSubnetRadio.Text = "LocalSubnet"
        '
        'btnSave
        '
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave.Location = New System.Drawing.Point(276, 209)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        '
        'btnBrowse
        '
        Me.btnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBrowse.Location = New System.Drawing.Point(272, 64)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.TabIndex = 28
        Me.btnBrowse.Text = "Browse"
        '
        'program
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(363, 240)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.LocalSubnetRadio)
        Me.Controls.Add(Me.lcustom)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.txtRule)
        Me.Controls.Add(Me.txtCustom)
        Me.Controls.Add(Me.cbEnabled)
        Me.Controls.Add(Me.CustomRadio)
        Me.Controls.Add(Me.InternetRadio)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "program"
        Me.ShowInTaskbar = False
        Me.Text = "Add a Program"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
