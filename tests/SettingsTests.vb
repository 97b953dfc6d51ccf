''' <summary>
''' Each test drives the settings form inside FormSession.Run, whose callback gets the form, then
''' checks session.Messages for what the form reported. Tests that touch files take a fresh path
''' from NewFile and pass it to Run; the save and open buttons then write and read that path. They
''' check the form's starting values, that values read back from a saved image, that a changed byte
''' or an unstorable value is refused with a message, and how the device type relabels tree nodes.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' All tests share this one temporary folder, which is created on demand by NewFile.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "dortara-tests")

    Private Shared Function NewFile(ByVal name As String) As String
        ' The folder is created before deleting because File.Delete throws when the directory is
        ' missing, though not when only the file is absent.
        Directory.CreateDirectory(Folder)
        Dim file = Path.Combine(Folder, name)
        ' Any leftover file from an earlier run is removed, so later existence and length checks
        ' see only what this test wrote.
        IO.File.Delete(file)
        Return file
    End Function

    <Fact>
    Public Sub Start_OpensTheMainWindowWithFactoryValuesAndNoMessage()
        Dim session = FormSession.Run(Sub(form, s)
                                          Assert.Contains("1.2.3", form.Text)
                                          ' The run is expected to use a dot as the decimal
                                          ' separator, whatever the machine's culture.
                                          Assert.Equal(".", Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                                          Assert.Equal(0, form.ComboBox_device_type.SelectedIndex)
                                          Assert.Equal("1234", form.TextBox_code.Text)
                                          Assert.Equal("60", form.TextBox_Sirena_Len.Text)
                                          Assert.True(form.CheckBox_clear_buffer.Checked)
                                      End Sub)
        Assert.Empty(session.Messages)
    End Sub

    <Fact>
    Public Sub SaveAndOpenFile_ShowTheSavedValuesAgain()
        Dim file = NewFile("saved.p_c")
        Dim session = FormSession.Run(Sub(form, s)
                                          form.TextBox_APN.Text = "internet.test"
                                          form.TextBox_gprs_period.Text = "120"
                                          form.CheckBox_gprs_on.Checked = True
                                          ' The owner-ring and input-timeout values are set after
                                          ' different Choose positions, and the checks below
                                          ' choose the same positions again before reading, so
                                          ' each value belongs to its position.
                                          FormSession.Choose(form, 0, 1)
                                          form.CheckBox_owner_ring.Checked = False
                                          FormSession.Choose(form, 1, 2)
                                          form.TextBox_vxod_timeout.Text = "45"
                                          form.Button_save_file.PerformClick()
                                          ' A save writes 8193 bytes; the factory-values test
                                          ' scans offsets 4108 to 8191 of such an image.
                                          Assert.Equal(8193L, New FileInfo(file).Length)

                                          ' Every value is overwritten with something else, so
                                          ' after the open only the file can supply the expected
                                          ' values.
                                          form.TextBox_APN.Text = "other"
                                          form.TextBox_gprs_period.Text = "7"
                                          form.CheckBox_gprs_on.Checked = False
                                          form.TextBox_vxod_timeout.Text = "12"
                                          FormSession.Choose(form, 0, 1)
                                          form.CheckBox_owner_ring.Checked = True
                                          form.Button_open_file.PerformClick()

                                          Assert.Equal("internet.test", form.TextBox_APN.Text)
                                          Assert.Equal("120", form.TextBox_gprs_period.Text)
                                          Assert.True(form.CheckBox_gprs_on.Checked)
                                          FormSession.Choose(form, 1, 2)
                                          Assert.Equal("45", form.TextBox_vxod_timeout.Text)
                                          FormSession.Choose(form, 0, 1)
                                          Assert.False(form.CheckBox_owner_ring.Checked)
                                      End Sub, file)
        Assert.Empty(session.Messages)
    End Sub

    <Fact>
    Public Sub OpenFile_RefusesAChangedByte()
        Dim file = NewFile("changed.p_c")
        Dim session = FormSession.Run(Sub(form, s)
                                          form.TextBox_APN.Text = "internet.test"
                                          form.Button_save_file.PerformClick()
                                          Dim image = IO.File.ReadAllBytes(file)
                                          ' &HFA0 is offset 4000; overwriting it with X changes
                                          ' one byte but not the length, so only the checksum can
                                          ' reveal the change.
                                          image(APN_ADDRESS) = Asc("X")
                                          IO.File.WriteAllBytes(file, image)
                                          form.TextBox_APN.Text = "other"
                                          form.Button_open_file.PerformClick()
                                          ' A refused file leaves the form's current values
                                          ' untouched.
                                          Assert.Equal("other", form.TextBox_APN.Text)
                                      End Sub, file)
        ' Exactly one message is shown, and it is the checksum error.
        Assert.Equal({"ОШИБКА КОНТРОЛЬНОЙ СУММЫ!!!"}, session.Messages)
    End Sub

    Private Const APN_ADDRESS As Integer = &HFA0

    <Fact>
    Public Sub SaveFile_WritesNothingWhenAValueCannotBeStored()
        Dim file = NewFile("unstored.p_c")
        Dim session = FormSession.Run(Sub(form, s)
                                          ' Typed over, the protocol box has no item chosen.
                                          form.ComboBox_protocol.SelectedIndex = -1
                                          ' Save must fail before creating the file, leaving no
                                          ' partial image behind.
                                          form.Button_save_file.PerformClick()
                                          Assert.False(IO.File.Exists(file))
                                      End Sub, file)
        ' Only the count of messages is fixed here, not their text.
        Assert.Single(session.Messages)
    End Sub

    <Fact>
    Public Sub FactoryValues_LeaveOutEveryKeyedRecordAndComeBackFromAFile()
        Dim file = NewFile("factory.p_c")
        Dim session = FormSession.Run(Sub(form, s)
                                          form.Button_save_file.PerformClick()
                                          Dim image = IO.File.ReadAllBytes(file)
                                          ' Only the two records of the administrator code follow the marker at 4096.
                                          Assert.All(image.Skip(4108).Take(8192 - 4108), Sub(b) Assert.Equal(CByte(255), b))
                                          ' After the open these return to 60 and 1234 even though
                                          ' their keyed records are absent, so a missing record
                                          ' reads back as its factory value.
                                          form.TextBox_Sirena_Len.Text = "5"
                                          form.TextBox_code.Text = "9"
                                          form.Button_open_file.PerformClick()
                                          Assert.Equal("60", form.TextBox_Sirena_Len.Text)
                                          Assert.Equal("1234", form.TextBox_code.Text)
                                          ' Values under positions that the image leaves out, such
                                          ' as the radio group flags, Tmax 40, filter length 1000
                                          ' and input group 8, also come back at their factory
                                          ' settings.
                                          FormSession.Choose(form, 2, 0)
                                          Assert.True(form.CheckBox_radio_gr1.Checked)
                                          Assert.False(form.CheckBox_radio_gr2.Checked)
                                          Assert.Equal("40", form.TextBox_radio_Tmax.Text)
                                          FormSession.Choose(form, 1, 9)
                                          Assert.Equal("1000", form.TextBox_filtr_len.Text)
                                          Assert.True(form.CheckBox_vxod_gr8.Checked)
                                      End Sub, file)
        Assert.Empty(session.Messages)
    End Sub

    <Fact>
    Public Sub DeviceType_BlanksAndRestoresInputs5To8()
        ' No path is passed here, since this test never saves or opens a file.
        FormSession.Run(Sub(form, s)
                            ' Device type 1 blanks the labels of inputs 5 to 8 in both tree
                            ' branches; back at type 0, child 4 reads "5" and child 7 reads "8".
                            form.ComboBox_device_type.SelectedIndex = 1
                            Assert.Equal("", form.TreeView_Config.Nodes(1).Nodes(4).Text)
                            Assert.Equal("", form.TreeView_Config.Nodes(5).Nodes(7).Text)
                            form.ComboBox_device_type.SelectedIndex = 0
                            Assert.Equal("5", form.TreeView_Config.Nodes(1).Nodes(4).Text)
                            Assert.Equal("8", form.TreeView_Config.Nodes(5).Nodes(7).Text)
                        End Sub)
    End Sub
End Class
