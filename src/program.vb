Imports Microsoft.Win32
Public Class program
    Inherits System.Windows.Forms.Form

    Private Sub Browse(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Try
            If BrowseDialog.ShowDialog() = DialogResult.OK Then
                txtPath.Text = BrowseDialog.FileName
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub bSave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If txtPath.Text.Length > 0 And txtRule.Text.Length > 0 Then
            Dim firewallPolicyKey As RegistryKey = Nothing
            ' Any registry failure below, such as lacking write access to HKLM, is shown and the
            ' dialog stays open.
            Try
                'we set the key to be saved to the local machine and then we get inside the authorized programs
                firewallPolicyKey = _
                 Registry.LocalMachine.CreateSubKey( _
                  "SYSTEM\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications\List\")

                If cbEnabled.Checked = True Then
                    If LocalSubnetRadio.Checked = True Then
                        ' The value name is the path, so saving the same path again replaces its
                        ' entry. The data is path:scope:state:description, e.g.
                        ' "C:\a.exe:LocalSubnet:Enabled:Mail".
                        firewallPolicyKey.SetValue(txtPath.Text, txtPath.Text & ":" & LocalSubnetRadio.Text & ":" & "Enabled" & ":" & txtRule.Text)
                    End If

                    If InternetRadio.Checked = True Then
                        ' A scope of "*" allows connections from any address.
                        firewallPolicyKey.SetValue(txtPath.Text, txtPath.Text & ":*:" & "Enabled" & ":" & txtRule.Text)
                    End If

                    ' Custom scope with an empty address box writes nothing, as does having no
                    ' radio checked.
                    If CustomRadio.Checked = True And txtCustom.Text.Length > 0 Then
                        firewallPolicyKey.SetValue(txtPath.Text, txtPath.Text & ":" & txtCustom.Text & ":" & "Enabled" & ":" & txtRule.Text)
                    End If
                Else
                    If LocalSubnetRadio.Checked = True Then
                        firewallPolicyKey.SetValue(txtPath.Text, txtPath.Text & ":" & LocalSubnetRadio.Text & ":" & "Disabled" & ":" & txtRule.Text)
                    End If

                    If InternetRadio.Checked = True Then
                        firewallPolicyKey.SetValue(txtPath.Text, txtPath.Text & ":*:" & "Disabled" & ":" & txtRule.Text)
                    End If

                    If CustomRadio.Checked = True And txtCustom.Text.Length > 0 Then
                        firewallPolicyKey.SetValue(txtPath.Text, txtPath.Text & ":" & txtCustom.Text & ":" & "Disabled" & ":" & txtRule.Text)
                    End If
                End If

                Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Finally
                If Not firewallPolicyKey Is Nothing Then firewallPolicyKey.Close()
            End Try

        End If
        ' The dialog closes after a save, and when path or description is empty, in which case
        ' nothing is written; a registry error leaves it open.
        Close()
    End Sub


    Private Sub CustomRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomRadio.CheckedChanged

        Try
            'simple function for show or hide the custom controls
            If CustomRadio.Checked = True Then
                txtCustom.Visible = True
                lcustom.Visible = True
            Else
                txtCustom.Visible = False
                lcustom.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
