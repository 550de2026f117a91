Imports Microsoft.Win32
Partial Public Class port
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region


    ''' <summary>
    ''' Saves one firewall port entry to the registry, built from the port, protocol, rule name,
    ''' scope and enabled state on the form, then closes the dialog.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' All three fields must be non-empty; otherwise nothing is written. If Custom is chosen
        ' with an empty txtCustom, no branch below writes either.
        If txtPort.Text.Length > 0 And cmbProt.Text.Length > 0 And txtRule.Text.Length > 0 Then
            Dim key As RegistryKey = Nothing
            Try
                ' CreateSubKey opens the key, or creates it if absent, with write access; writing
                ' under LocalMachine needs admin rights, and a refusal is caught below.
                key = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\GloballyOpenPorts\List\")
                If cbEnabled.Checked Then
                    If LocalSubnetRadio.Checked Then
                        ' The value name is "port:protocol", so saving the same pair again
                        ' replaces the earlier entry. For example, port 80, TCP and rule Web give
                        ' the name "80:TCP" and the data "80:TCP:LocalSubnet:Enabled:Web".
                        key.SetValue(txtPort.Text & ":" & cmbProt.Text, txtPort.Text & ":" & cmbProt.Text & ":" & "LocalSubnet" & ":" & "Enabled" & ":" & txtRule.Text)
                    End If
                    If InternetRadio.Checked Then
                        key.SetValue(txtPort.Text & ":" & cmbProt.Text, txtPort.Text & ":" & cmbProt.Text & ":" & "*" & ":" & "Enabled" & ":" & txtRule.Text)
                    End If
                    If CustomRadio.Checked And txtCustom.Text.Length > 0 Then
                        key.SetValue(txtPort.Text & ":" & cmbProt.Text, txtPort.Text & ":" & cmbProt.Text & ":" & txtCustom.Text & ":" & "Enabled" & ":" & txtRule.Text)
                    End If
                Else
                    ' This mirrors the enabled branch, with "Disabled" as the fourth field.
                    If LocalSubnetRadio.Checked Then
                        key.SetValue(txtPort.Text & ":" & cmbProt.Text, txtPort.Text & ":" & cmbProt.Text & ":" & "LocalSubnet" & ":" & "Disabled" & ":" & txtRule.Text)
                    End If
                    If InternetRadio.Checked Then
                        key.SetValue(txtPort.Text & ":" & cmbProt.Text, txtPort.Text & ":" & cmbProt.Text & ":" & "*" & ":" & "Disabled" & ":" & txtRule.Text)
                    End If
                    If CustomRadio.Checked And txtCustom.Text.Length > 0 Then
                        key.SetValue(txtPort.Text & ":" & cmbProt.Text, txtPort.Text & ":" & cmbProt.Text & ":" & txtCustom.Text & ":" & "Disabled" & ":" & txtRule.Text)
                    End If
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Exit Sub keeps the dialog open after a failure; Finally still runs.
                Exit Sub
            Finally
                ' key stays Nothing when CreateSubKey itself threw.
                If Not key Is Nothing Then key.Close()
            End Try
        End If
        ' This runs unless a write failed above, so missing input also closes the dialog.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The custom-scope box and its label are shown only while Custom is selected.
    ''' </summary>
    Private Sub CustomRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomRadio.CheckedChanged
        Try
            If CustomRadio.Checked = True Then
                txtCustom.Visible = True
                lcustom.Visible = True
            Else : txtCustom.Visible = False
                lcustom.Visible = False
            End If

        Catch ex As Exception
        End Try
    End Sub

End Class
