''' <summary>Editing users, wired inputs and radio sensors through the tree, as a user does it.</summary>
Public Class EditingTests
    ''' <summary>Saves to a file, sets factory values, opens the file again, and leaves the tree on no item.</summary>
    Private Shared Sub SaveFactoryOpen(ByVal form As Form_main)
        ' Button_save_file runs refresh_config before writing, so the values typed on the open
        ' page reach Config first. FormSession's timer answers the save dialog with the temp file
        ' that Run named.
        form.Button_save_file.PerformClick()
        ' Factory values overwrite Config and, through Button_default's AfterSelect call, the open
        ' page too, so every value checked after the open below can only have come from the file.
        form.Button_default.PerformClick()
        ' The open dialog gets the same file; a checksum failure would show as a message, which
        ' each test rules out by asserting Messages is empty.
        form.Button_open_file.PerformClick()
        ' A TreeView raises AfterSelect only when the selection changes, so moving to a top-level
        ' node lets the next Choose of the edited item show it afresh.
        form.TreeView_Config.SelectedNode = form.TreeView_Config.Nodes(6)
    End Sub

    Private Shared Function Run(ByVal steps As Action(Of Form_main, FormSession)) As FormSession
        ' One fixed temp name is enough because FormSession turns off parallel test runs; deleting
        ' it first means no earlier run's file can be opened.
        Dim file = Path.Combine(Path.GetTempPath(), "dortara-edit.p_c")
        IO.File.Delete(file)
        Return FormSession.Run(steps, file)
    End Function

    <Fact>
    Public Sub EditUser_KeepsPhoneGroupsAndSmsThroughAFile()
        Dim session = Run(Sub(form, s)
                              ' The second user; his edits must not leak into the first user, as
                              ' checked at the end.
                              FormSession.Choose(form, 0, 1)
                              form.TextBox_phone.Text = "+380671234567"
                              form.CheckBox_owner_gr1.Checked = False
                              form.CheckBox_owner_sms.Checked = False
                              SaveFactoryOpen(form)
                              FormSession.Choose(form, 0, 1)
                              Assert.Equal("+380671234567", form.TextBox_phone.Text)
                              Assert.False(form.CheckBox_owner_gr1.Checked)
                              ' Group 2 was never touched, so it keeps its factory tick through
                              ' the file.
                              Assert.True(form.CheckBox_owner_gr2.Checked)
                              Assert.False(form.CheckBox_owner_sms.Checked)
                              FormSession.Choose(form, 0, 0)
                              ' The first user's phone stays empty, so the edit belonged to the
                              ' second user only.
                              Assert.Equal("", form.TextBox_phone.Text)
                          End Sub)
        Assert.Empty(session.Messages)
    End Sub

    <Fact>
    Public Sub EditInput_KeepsTextsGroupsDelayAnd24hThroughAFile()
        Dim session = Run(Sub(form, s)
                              ' Inputs 3 and 10 are edited to show that separate pages keep their
                              ' own values in one image.
                              FormSession.Choose(form, 1, 2)
                              form.TextBox_vxod_ok.Text = "DOOR OK"
                              form.TextBox_vxod_no.Text = "DOOR OPEN"
                              form.CheckBox_vxod_gr5.Checked = True
                              form.ComboBox_vxod_delay.SelectedIndex = 2
                              form.CheckBox_vxod_24h.Checked = True
                              form.CheckBox_vxod_silent.Checked = True
                              FormSession.Choose(form, 1, 9)
                              form.TextBox_vxod_low.Text = "BATTERY LOW"
                              SaveFactoryOpen(form)
                              FormSession.Choose(form, 1, 2)
                              Assert.Equal("DOOR OK", form.TextBox_vxod_ok.Text)
                              Assert.Equal("DOOR OPEN", form.TextBox_vxod_no.Text)
                              ' Group 1 is ticked by factory values and stays ticked beside the
                              ' added group 5.
                              Assert.True(form.CheckBox_vxod_gr1.Checked)
                              Assert.True(form.CheckBox_vxod_gr5.Checked)
                              Assert.Equal(2, form.ComboBox_vxod_delay.SelectedIndex)
                              Assert.True(form.CheckBox_vxod_24h.Checked)
                              Assert.True(form.CheckBox_vxod_silent.Checked)
                              FormSession.Choose(form, 1, 9)
                              Assert.Equal("BATTERY LOW", form.TextBox_vxod_low.Text)
                          End Sub)
        Assert.Empty(session.Messages)
    End Sub

    <Fact>
    Public Sub EditRadioCode_ShowsKeyFobRowsAndKeepsTheCode()
        Dim session = Run(Sub(form, s)
                              FormSession.Choose(form, 2, 3)
                              ' The key fob rows stay hidden while the code is empty and appear as
                              ' soon as a code is typed.
                              Assert.False(form.CheckBox_brelok_arm_gr1.Visible)
                              form.TextBox_radio_code.Text = "1234ABCD"
                              Assert.True(form.CheckBox_brelok_arm_gr1.Visible)
                              Assert.EndsWith("брелок", form.Label_radio_type.Text)
                              form.CheckBox_brelok_home_gr2.Checked = True
                              SaveFactoryOpen(form)
                              FormSession.Choose(form, 2, 3)
                              Assert.Equal("1234ABCD", form.TextBox_radio_code.Text)
                              Assert.True(form.CheckBox_brelok_home_gr2.Checked)
                          End Sub)
        Assert.Empty(session.Messages)
    End Sub

    <Fact>
    Public Sub FactorySettings_ShowFactoryValuesOnTheOpenPage()
        Dim session = Run(Sub(form, s)
                              ' A user page is open while APN is also edited, so the test covers
                              ' both the open page and a field outside the tree.
                              FormSession.Choose(form, 0, 4)
                              form.TextBox_phone.Text = "12345"
                              form.CheckBox_owner_gr8.Checked = False
                              form.TextBox_APN.Text = "internet.test"
                              form.Button_default.PerformClick()
                              Assert.Equal("", form.TextBox_phone.Text)
                              Assert.True(form.CheckBox_owner_gr8.Checked)
                              Assert.Equal("", form.TextBox_APN.Text)
                          End Sub)
        Assert.Empty(session.Messages)
    End Sub

    <Fact>
    Public Sub Filters_CutAtTheFirstBadCharacterAndCapTheLength()
        Run(Sub(form, s)
                FormSession.Choose(form, 0, 0)
                ' The phone filter keeps text up to the first character it rejects: a letter stops
                ' it, and so does a "+" that is not first.
                form.TextBox_phone.Text = "+38a067"
                Assert.Equal("+38", form.TextBox_phone.Text)
                form.TextBox_phone.Text = "38+067"
                Assert.Equal("38", form.TextBox_phone.Text)
                ' The length cap keeps 16 characters, "+" and 15 digits.
                form.TextBox_phone.Text = "+1234567890123456789"
                Assert.Equal("+123456789012345", form.TextBox_phone.Text)
                FormSession.Choose(form, 1, 0)
                ' The space is kept and the first Cyrillic letter cuts the rest, leaving "ALARM "
                ' with its trailing space.
                form.TextBox_vxod_ok.Text = "ALARM тревога"
                Assert.Equal("ALARM ", form.TextBox_vxod_ok.Text)
                form.TextBox_vxod_no.Text = New String("N"c, 40)
                Assert.Equal(30, form.TextBox_vxod_no.Text.Length)
                FormSession.Choose(form, 2, 0)
                ' Lowercase hex is rejected, although "1234ABCD" passes elsewhere, and the code is
                ' capped at 8 characters.
                form.TextBox_radio_code.Text = "12ab"
                Assert.Equal("12", form.TextBox_radio_code.Text)
                form.TextBox_radio_code.Text = "0123456789"
                Assert.Equal("01234567", form.TextBox_radio_code.Text)
                ' Saving and opening without factory values between them shows that the capped
                ' phone is what reaches the file.
                form.TreeView_Config.SelectedNode = form.TreeView_Config.Nodes(6)
                form.Button_save_file.PerformClick()
                form.Button_open_file.PerformClick()
                FormSession.Choose(form, 0, 0)
                Assert.Equal("+123456789012345", form.TextBox_phone.Text)
            End Sub)
    End Sub
End Class
