' Prepares the configurator window and opens the serial link to the device. On load it sets the
' title, forces a dot decimal separator on the UI thread's culture, picks the first device type
' and runs the tooltip, default-configuration and port-search helpers. The open-port button builds
' a COM_port for the chosen port and attaches ReadData to its DataReceived event. Once the port is
' open, the button enables the device controls and sends an idle command, then a handshake
' command, setting the shared Mode before each one. Any exception in either handler is shown in a
' message box.
Imports System.Threading


Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    Private Sub Form_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim culture_name As String
        Dim cultureInfo As System.Globalization.CultureInfo

        Try
            Me.Text = "Конфигуратор для MIDALIO-PRO и MIDALIO-U2, версия 1.2.3 от 31.06.2016"

            'контроль конфигурации
            culture_name = System.Threading.Thread.CurrentThread.CurrentCulture.Name
            ' A CultureInfo built from a name is writable, so its separator can be changed here
            ' and then installed as the thread's culture.
            cultureInfo = New System.Globalization.CultureInfo(culture_name)
            ' With "." forced, text such as "1.5" parses as 1.5 even under a comma-decimal culture
            ' like ru-RU.
            If Not cultureInfo.NumberFormat.NumberDecimalSeparator.Equals(".") Then
                cultureInfo.NumberFormat.NumberDecimalSeparator = "."
                Thread.CurrentThread.CurrentCulture = cultureInfo

            End If

            ControlBox = False 'выводить или нет системные кнопки


            'вывод текущей папки
            Label_path.Text = Application.StartupPath


            ComboBox_device_type.SelectedIndex = 0 'выбираем MIDALIO-PRO по умолчанию
            set_tips() 'устанавливаем тултипы
            set_default() 'устанавливаем значения конфигурации по умолчанию
            Find_Ports() ' 'ищем подходящие COM-порты


            If ComboBox_port.Items.Count = 1 Then

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_open_port_Click(sender As Object, e As EventArgs) Handles Button_open_port.Click

        Try
            'открываем порт
            If ComboBox_port.Text = "" Then
                MsgBox("Необходимо подключить прибор и перезапустить приложение")
                Exit Sub
            End If

            port = New COM_port(ComboBox_port.Text)

            ' The handler is attached before Open, so replies that arrive right after opening
            ' already have a handler.
            AddHandler port.DataReceived, New COM_port.DataReceivedEventHandler(AddressOf ReadData)
            port.Open() 'открываем порт фактически
            If port.IsOpen Then
                Button_open_port.Text = "Порт открыт"
                ComboBox_port.Enabled = False 'отключаем выбор порта
                Button_open_port.Enabled = False  'disabled кнопка
                Label1.Enabled = False

                Button_start.Enabled = True 'Кнопка старт включена
                Button_stop.Enabled = True  'кнопка стоп включена
                Button_get_state.Enabled = True
                Button_download.Enabled = True
                Button_upload.Enabled = True


                ' Mode is set before each command; after both sends it stays HandshakeMode.
                Mode = UsbIdleMode
                port.SendCommand(UsbIdle_Command)

                Mode = HandshakeMode
                port.SendCommand(Handshake_Command) 'отправляем команду вернуть параметры последние.

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
