''' <summary>The panel's jobs over a serial line, against the stand-in panel.</summary>
Public Class PanelTests
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "dortara-panel")

    Public Sub New()
        ' xUnit makes a new instance for each test, so each test starts with no leftover files in
        ' the folder.
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub

    Private Shared Function Model(ByVal form As Form_main) As String
        ' The second item of the device type list is the HW name the panel must answer for the
        ' form to select index 1.
        Return form.ComboBox_device_type.Items(1).ToString()
    End Function

    Private Sub Identify(ByVal line As PanelLine, ByVal form As Form_main)
        line.Open(form, Folder)
        ' "SW:" comes from the last answer. WaitFor gives up silently after 10 seconds, so a
        ' missing answer shows up as a failed assertion later.
        FormSession.WaitFor(Function() form.Label_version.Text.Contains("SW:"))
    End Sub

    <Fact>
    Public Sub OpenPort_IdentifiesThePanel()
        ' The model name is the one the program's device type list gives.
        Dim hw As String = Nothing
        ' A session of its own reads the name, because the line must be started with it before the
        ' form under test opens.
        FormSession.Run(Sub(form, s) hw = Model(form))
        ' "1.2.3" matches the version in the window title, so no warning is expected.
        Using line As New PanelLine(hw, "1.2.3")
            Dim session = FormSession.Run(Sub(form, s)
                                              Identify(line, form)
                                              Assert.Equal("HW: " & hw & ", IMEI: 356938035643809, SW: 1.2.3", form.Label_version.Text)
                                              Assert.Equal(1, form.ComboBox_device_type.SelectedIndex)
                                          End Sub)
            Assert.Empty(session.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OpenPort_WarnsWhenTheSoftwareDiffers()
        ' "1.3.0" differs from 1.2.3, so identifying must raise exactly one warning box.
        Using line As New PanelLine("X", "1.3.0")
            Dim session = FormSession.Run(Sub(form, s)
                                              Identify(line, form)
                                              ' The warning can come after the label is set, so
                                              ' the test waits up to 3 seconds for the first
                                              ' message.
                                              FormSession.WaitFor(Function() s.Messages.Count > 0, 3)
                                          End Sub)
            Assert.Equal({"Версия ПО прибора не совпадает с версией Конфигуратора!!! Обновите ПО прибора."}, session.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WriteThenRead_GivesTheWrittenValuesBack()
        Using line As New PanelLine("X", "1.2.3")
            Dim session = FormSession.Run(Sub(form, s)
                                              Identify(line, form)
                                              ' A culture whose dates have slashes: the files still land in the folder.
                                              Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                                              form.TextBox_APN.Text = "internet.test"
                                              FormSession.Choose(form, 0, 1)
                                              form.TextBox_phone.Text = "+380671234567"
                                              ' Download runs refresh_config, sends "C" and the
                                              ' image, and keeps the button disabled until the
                                              ' panel's answer is handled.
                                              form.Button_download.PerformClick()
                                              Assert.False(form.Button_download.Enabled)
                                              FormSession.WaitFor(Function() form.Button_download.Enabled)
                                              Assert.Single(Directory.GetFiles(Folder, "X_356938035643809_1_2_3_d_*.p_c"))

                                              ' Factory values clear the page first, so the phone
                                              ' seen after the upload can only come from the
                                              ' panel.
                                              form.Button_default.PerformClick()
                                              Assert.Equal("", form.TextBox_phone.Text)
                                              form.Button_upload.PerformClick()
                                              FormSession.WaitFor(Function() form.Button_upload.Enabled)
                                              Assert.Equal("internet.test", form.TextBox_APN.Text)
                                              FormSession.Choose(form, 0, 0)
                                              ' A different item is chosen first, so that choosing
                                              ' the user again raises AfterSelect and shows the
                                              ' uploaded value.
                                              FormSession.Choose(form, 0, 1)
                                              Assert.Equal("+380671234567", form.TextBox_phone.Text)
                                              Dim read = Directory.GetFiles(Folder, "X_356938035643809_1_2_3_u_*.p_c").OrderBy(Function(f) f).Last()
                                              Assert.Equal(IO.File.ReadAllBytes(line.Image), IO.File.ReadAllBytes(read))
                                          End Sub)
            ' Each job reports once, in the order of the clicks.
            Assert.Equal({"Настройки записаны успешно", "Настройки считаны успешно"}, session.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Write_ShowsTheChecksumErrorThePanelAnswers()
        ' The panel's side takes in e, R, C and the image, and answers No.
        Using line As New PanelLine("SYSTEM:head -c 8196 >/dev/null; printf No")
            Dim session = FormSession.Run(Sub(form, s)
                                              ' Without Identify, since this side never answers
                                              ' the handshake.
                                              line.Open(form, Folder)
                                              form.Button_download.PerformClick()
                                              ' The button comes back only once the "No" answer
                                              ' has been handled.
                                              FormSession.WaitFor(Function() form.Button_download.Enabled)
                                          End Sub)
            Assert.Equal({"ОШИБКА КОНТРОЛЬНОЙ СУММЫ!!!"}, session.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Monitoring_DecodesInputsAndGsmLevelAndLogsUntilStopped()
        Using line As New PanelLine("X", "1.2.3")
            Dim session = FormSession.Run(Sub(form, s)
                                              Identify(line, form)
                                              FormSession.Choose(form, 1, 0)
                                              form.TextBox_vxod_no.Text = "ALARM 1"
                                              FormSession.Choose(form, 1, 1)
                                              form.TextBox_vxod_ok.Text = "NORMA 2"
                                              ' Started from the Monitoring tab, the Logging tab never shown: each packet
                                              ' must still be handled on the form's thread.
                                              Dim packetThreads As New List(Of Thread)
                                              ' Each label change records its thread; every packet
                                              ' must arrive on the UI thread that runs the steps.
                                              AddHandler form.Label_GSM_level.TextChanged, Sub() packetThreads.Add(Thread.CurrentThread)
                                              form.TabControl_main.SelectedIndex = 1
                                              Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                                              form.Button_get_state.PerformClick()
                                              FormSession.WaitFor(Function() form.Label_GSM_level.Text.Contains("RSSI"))
                                              Assert.All(packetThreads, Sub(t) Assert.Same(Thread.CurrentThread, t))
                                              Assert.Equal("Уровень GSM: СРЕДНИЙ, RSSI=14 ( -82dBm)", form.Label_GSM_level.Text)
                                              Assert.Equal("ALARM 1", form.Label_input_1_state.Text)
                                              Assert.Equal(Color.Red, form.Label_input_1_state.BackColor)
                                              ' A shorted input shows its ok text with " KZ";
                                              ' input 4 has no text set, so it shows " OBRIV"
                                              ' alone.
                                              Assert.Equal("NORMA 2 KZ", form.Label_input_2_state.Text)
                                              Assert.Equal(Color.Red, form.Label_input_3_state.BackColor)
                                              Assert.Equal(" OBRIV", form.Label_input_4_state.Text)
                                              ' Input 5 has no flag set, so it shows as normal in
                                              ' light green.
                                              Assert.Equal(Color.LightGreen, form.Label_input_5_state.BackColor)
                                              Assert.Contains("Inputs: ", form.RichTextBox1.Text)

                                              form.Button_stop_state.PerformClick()
                                              ' WaitFor with a condition that never holds just
                                              ' pumps events for the given seconds.
                                              FormSession.WaitFor(Function() False, 1)
                                              Dim log = Directory.GetFiles(Folder, "X_356938035643809_1_2_3_log_*.txt").OrderBy(Function(f) f).Last()
                                              Dim logged = New FileInfo(log).Length
                                              Assert.True(logged > 0)
                                              FormSession.WaitFor(Function() False, 2)
                                              Assert.Equal(logged, New FileInfo(log).Length)
                                          End Sub)
            Assert.Empty(session.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Monitoring_ShowsNoNetworkForAnUnknownLevel()
        ' RSSI 99: the modem does not know the level.
        Using line As New PanelLine("EXEC:mono " & PanelLine.Stubs & "/panel.exe {0} X 356938035643809 1.2.3 99 00000000 00000000 00000000")
            Dim session = FormSession.Run(Sub(form, s)
                                              Identify(line, form)
                                              form.TabControl_main.SelectedIndex = 2
                                              Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                                              form.Button_start.PerformClick()
                                              FormSession.WaitFor(Function() form.Label_GSM_level.Text.Contains("RSSI"))
                                              ' Stopping before the assertion ends the packets, so
                                              ' the label cannot change while it is checked.
                                              form.Button_stop.PerformClick()
                                              ' For level 99 the label names no network and gives
                                              ' no dBm part.
                                              Assert.Equal("Уровень GSM: НЕТ СЕТИ, RSSI=99", form.Label_GSM_level.Text)
                                          End Sub)
            Assert.Empty(session.Messages)
        End Using
    End Sub
End Class
