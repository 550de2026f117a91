''' <summary>
''' Tests drive the program and port dialogs through their named controls, press Save, and check the
''' value written under the firewall list keys in the local machine registry. Fill shows a form and
''' sets its controls from name and value pairs. Save reads back and deletes what was written, so a
''' case that expects Nothing checks that bad input wrote no value. OnModal arms a one-shot timer
''' that answers whichever window opens next, and it must be armed before the click, because
''' PerformClick does not return while a modal window is open.
''' </summary>
Public Class DialogTests

    'the key paths exactly as the dialogs write them: Mono caches keys by their path string
    Const ProgramList As String = "SYSTEM\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications\List\"
    Const PortList As String = "SYSTEM\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\GloballyOpenPorts\List\"
    Const TestPath As String = "C:\FirePanelXPTests\mail.exe"

    'shows the form and sets each named control: a Boolean checks it, anything else is its text
    Private Function Fill(ByVal f As Form, ByVal ParamArray pairs() As Object) As Form
        f.Show()
        ' Pairs are read two at a time, so an odd count reads past the end; with no pairs, as in
        ' Fill(New program), the form is only shown.
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Dim c As Object = f.Controls(pairs(i))
            If TypeOf pairs(i + 1) Is Boolean Then c.Checked = pairs(i + 1) Else c.Text = pairs(i + 1)
        Next
        Return f
    End Function

    'clicks Save, then takes the value back out of the list so that no run sees another's
    Private Function Save(ByVal f As Form, ByVal list As String, ByVal name As String) As Object
        CType(f.Controls("btnSave"), Button).PerformClick()
        ' CreateSubKey opens the key, or creates it if it is missing, so the read works even when
        ' the dialog wrote nothing; GetValue then gives Nothing.
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(list)
        Dim value As Object = key.GetValue(name)
        ' Passing False keeps a missing value from throwing.
        key.DeleteValue(name, False)
        ' The assertion comes after the cleanup, so a failing case still leaves no value behind.
        Assert.True(f.IsDisposed, "Save leaves the dialog open")
        Return value
    End Function

    'hands the next window that opens over the dialog to answer, once the modal loop runs
    Private Function OnModal(ByVal answer As Action(Of Form)) As Timer
        ' Ticks arrive through the message loop, which the modal window's own loop keeps pumping
        ' while the click is blocked.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Stopping first makes the answer run only once.
                               t.Stop()
                               answer(Application.OpenForms(Application.OpenForms.Count - 1))
                           End Sub
        t.Start()
        Return t
    End Function

    <Theory>
    <InlineData("Mail", "InternetRadio", True, "", TestPath & ":*:Enabled:Mail")>
    <InlineData("Mail", "LocalSubnetRadio", False, "", TestPath & ":LocalSubnet:Disabled:Mail")>
    <InlineData("Mail", "CustomRadio", True, "10.0.0.0/8", TestPath & ":10.0.0.0/8:Enabled:Mail")>
    <InlineData("", "InternetRadio", True, "", Nothing)>
    <InlineData("Mail", "CustomRadio", True, "", Nothing)>
    Public Sub AddProgramWritesPathScopeStateAndDescription(ByVal rule As String, ByVal scope As String, ByVal enabled As Boolean, ByVal custom As String, ByVal expected As String)
        Dim f As Form = Fill(New program, "txtRule", rule, "txtPath", TestPath, scope, True, "cbEnabled", enabled, "txtCustom", custom)
        Assert.Equal(expected, Save(f, ProgramList, TestPath))
    End Sub

    <Theory>
    <InlineData("80", "80:TCP:LocalSubnet:Enabled:Web")>
    <InlineData("", Nothing)>
    Public Sub AddPortWritesPortProtocolScopeStateAndDescription(ByVal number As String, ByVal expected As String)
        Dim f As Form = Fill(New port, "txtRule", "Web", "txtPort", number, "cmbProt", "TCP", "LocalSubnetRadio", True, "cbEnabled", True)
        ' The value name is the port and protocol, for example "80:TCP"; an empty port looks up
        ' ":TCP" and expects nothing there.
        Assert.Equal(expected, Save(f, PortList, number & ":TCP"))
    End Sub

    <Theory>
    <InlineData(GetType(program), "txtPath", "InternetRadio")>
    <InlineData(GetType(port), "txtPort", "InternetRadio", "cmbProt", "TCP")>
    Public Sub AFailedWriteIsShownAndTheDialogStaysOpen(ByVal dialog As Type, ByVal name As String, ByVal scope As String, ByVal ParamArray more() As Object)
        'Mono's registry refuses a value name over 255 characters
        Dim f As Form = Fill(Fill(Activator.CreateInstance(dialog), "txtRule", "Web", name, New String("8"c, 300), scope, True), more)
        Dim shown As String = Nothing
        Dim t As Timer = OnModal(Sub(d)
                                     shown = d.Text
                                     d.Close()
                                 End Sub)
        CType(f.Controls("btnSave"), Button).PerformClick()
        ' If no window ever opened, the timer would still be running, so disposing it keeps it
        ' from answering a later test's window.
        t.Dispose()
        ' The error window's caption is expected to match the dialog's title.
        Assert.Equal(f.Text, shown)
        Assert.False(f.IsDisposed, "Save closes the dialog after a failed write")
        f.Close()
    End Sub

    <Theory>
    <InlineData(GetType(program), "CustomRadio", "InternetRadio")>
    <InlineData(GetType(port), "CustomRadio", "LocalSubnetRadio")>
    Public Sub CustomAddressBoxShowsOnlyWhileCustomIsChecked(ByVal dialog As Type, ByVal custom As String, ByVal other As String)
        Dim f As Form = Fill(Activator.CreateInstance(dialog), custom, True)
        Assert.True(f.Controls("txtCustom").Visible And f.Controls("lcustom").Visible)
        Fill(f, other, True)
        Assert.False(f.Controls("txtCustom").Visible Or f.Controls("lcustom").Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub BrowseFillsThePathWithTheChosenFile()
        ' GetTempFileName creates an empty file, so the open dialog is given a file that exists;
        ' it is deleted again once the click returns.
        Dim chosen As String = IO.Path.GetTempFileName()
        Dim f As Form = Fill(New program)
        OnModal(Sub(d)
                    'Mono's open dialog: the upper of its two plain ComboBoxes takes the file name
                    d.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First().Text = chosen
                    d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                End Sub)
        CType(f.Controls("btnBrowse"), Button).PerformClick()
        IO.File.Delete(chosen)
        Assert.Equal(chosen, f.Controls("txtPath").Text)
        f.Close()
    End Sub

End Class
