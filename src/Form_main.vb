' Holds the main window's control fields and a fixed table of constants for exchanging
' configuration with a device. Checkbox fields are kept in banks of eight, one per group, for the
' arm and disarm buttons of a key fob. Byte addresses lay out a memory image that ends below
' &H1000, which is two pages of PAGE_SIZE bytes. Word indexes run from 1 to 255 for the values
' carried over USB. A mode code selects the current program state, and each one-character command
' is paired with one of those modes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_main
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Eight checkboxes, one per group gr1 to gr8, select which groups the fob's disarm button acts
    ''' on. The arm bank starting at CheckBox_brelok_arm_gr8 is laid out the same way.
    ''' </summary>
    Friend WithEvents CheckBox_brelok_disarm_gr8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_disarm_gr7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_disarm_gr6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_disarm_gr5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_disarm_gr4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_disarm_gr3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_disarm_gr2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_disarm_gr1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_brelok_Disarm As System.Windows.Forms.Label
    Friend WithEvents CheckBox_brelok_arm_gr8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_arm_gr7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_arm_gr6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_arm_gr5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_arm_gr4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_arm_gr3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_arm_gr2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_brelok_arm_gr1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_brelok_Arm As System.Windows.Forms.Label
    Friend WithEvents Label_midalio_kb_code As System.Windows.Forms.Label
    Friend WithEvents TextBox_midalio_kb_code As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Second server and port fields, matching the EEPROM slots SERVER_2_ADDRESS_START and
    ''' PORT_2_ADDRESS_START.
    ''' </summary>
    Friend WithEvents Label_port2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Port2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Server2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_server2 As System.Windows.Forms.Label
    Friend WithEvents Button_stop_state As System.Windows.Forms.Button
    Friend WithEvents Label_ID As System.Windows.Forms.Label
    Friend WithEvents TextBox_ID As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Input type, guarded-input type and input mode selectors, matching the VXOD_TYPE,
    ''' OXR_INPUT_TYPE and VXOD_MODE address blocks.
    ''' </summary>
    Friend WithEvents ComboBox_oxr_vxod_type As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_vxod_type As System.Windows.Forms.ComboBox
    Friend WithEvents Label_vxod_type As System.Windows.Forms.Label
    Friend WithEvents Label_vxod_mode As System.Windows.Forms.Label
    Friend WithEvents ComboBox_vxod_mode As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_kz_obriv_24h As System.Windows.Forms.CheckBox
    Friend WithEvents Label_GSM_level As System.Windows.Forms.Label
    Friend WithEvents Label_tx_code As System.Windows.Forms.Label
    Friend WithEvents TextBox_tx_code As System.Windows.Forms.TextBox

    Private Const Version As String = "1.2.3"             ''''''<---версия
    Private Const Ver_Date As String = "31.06.2016"


    ''' <summary>
    ''' Per-session state: the serial port wrapper, the log and load file names, and the
    ''' identification strings IMEI, HW and SW.
    ''' </summary>
    Private sensor As Integer
    Private port As COM_port



    Private File_Name_log As String
    Private File_Name_load As String
    Private IMEI As String
    Private HW As String
    Private SW As String


    ''' <summary>
    ''' Holds one of the program mode codes DebugMode through IMEIMode, which run from 0 to 7.
    ''' </summary>
    Private Mode As Integer


    ''' <summary>
    ''' Two pages of 2048 bytes span &amp;H000 to &amp;HFFF, which covers every EEPROM address
    ''' below. The second page begins at &amp;H800, so ALARM_SMS_INPUT_ADDRESS_START at &amp;H840
    ''' falls in it.
    ''' </summary>
    Private Const PAGE_SIZE As Integer = 2048
    Private Const max_vxod_text_len As Integer = 32
    Private Const len_text As Integer = 30

    Private Const vxod_start_address As Integer = &H0

#Region "Адреса"

    ''' <summary>
    ''' Event codes with hex equivalents in the trailing comments. For example, 28 is &amp;H1C and
    ''' 38 is &amp;H26.
    ''' </summary>
    Private Const TAMPER_KB1_ALARM_EVENT = 28           '1c
    Private Const TAMPER_KB1_NORMA_EVENT = 29           '1d
    Private Const TAMPER_KB2_ALARM_EVENT = 30           '1e
    Private Const TAMPER_KB2_NORMA_EVENT = 31           '1f
    Private Const ARMED_EVENT = 32                      '20
    Private Const EXT_POWER_ON_EVENT = 34               '22
    Private Const MAIN_POWER_LOW_EVENT = 36             '24
    Private Const TAMPER_NORMA_EVENT = 38               '26

    ''' <summary>
    ''' Temperature limits of 5 and 40. NO_TEMPERATURE is 128, which lies outside that range.
    ''' </summary>
    Private Const T_MIN = 5
    Private Const T_MAX = 40
    Private Const NO_TEMPERATURE = 128

    Private Const TERMO_DS1820_1_EVENT = 42             '2a

    ''' <summary>
    ''' The names of the eight thermal sensors take 24 bytes each, 8 × 24 = 192 = &amp;HC0, so the
    ''' block spans &amp;H540 to &amp;H5FF. Each usable name length is 25 - 2 = 23.
    ''' </summary>
    Private Const TERMO_NAME_START = &H540                      '.desc start
    Private Const TERMO_DS1820_NAME_LEN = 24
    Private Const len_termo_name = 25 - 2
    ''' <summary>
    ''' The names of the sixteen radio sensors take 24 bytes each, 16 × 24 = 384 = &amp;H180. The
    ''' block therefore spans &amp;H6C0 to &amp;H83F and ends right where
    ''' ALARM_SMS_INPUT_ADDRESS_START begins at &amp;H840.
    ''' </summary>
    Private Const RADIO_NAME_START = &H6C0                      '.desc start
    Private Const RADIO_SENSOR_NAME_LEN = 24                  ' 24 bytes IBUTTON_NAME_LEN
    Private Const len_radio_name = 25 - 2

#End Region





#Region "Адреса в EEPROM"

    Private Const ALARM_SMS_INPUT_ADDRESS_START = &H840
    Private Const ALARM_RING_INPUT_ADDRESS_START = &H841
    ''' <summary>
    ''' The two RF alarm fields are two bytes apart, at &amp;H842 and &amp;H844. The three fob
    ''' button tables that follow are 16 bytes each: &amp;H848, &amp;H858 and &amp;H868. The table
    ''' ends at &amp;H877, just before _24H_ADDRESS_START at &amp;H878.
    ''' </summary>
    Private Const ALARM_SMS_RF_ADDRESS_START = &H842
    Private Const ALARM_RING_RF_ADDRESS_START = &H844
    Private Const KB_GROUP_ADDRESS_START = &H846
    Private Const KB_MIDALIO_GROUP_ADDRESS_START = &H847
    Private Const RF_BRELOK_ARM_BUTTON_GROUP_ADDRESS_START = &H848
    Private Const RF_BRELOK_DISARM_BUTTON_GROUP_ADDRESS_START = &H858
    Private Const RF_BRELOK_HOME_BUTTON_GROUP_ADDRESS_START = &H868
    Private Const _24H_ADDRESS_START = &H878
    Private Const _SMS_ADDRESS_START = &H879
    Private Const KZ_OBRIV_24H_ADDRESS_START = &H87C
    Private Const SOCKET_CODE_ADDRESS_START = &HE8F       '+ 5b  - 2 pages 03 content
    ''' <summary>
    ''' The mode and type blocks each take 4 × 2 = 8 bytes, so &amp;HE90 + 8 gives &amp;HE98 and
    ''' &amp;HE98 + 8 gives &amp;HEA0.
    ''' </summary>
    Private Const VXOD_MODE_ADDRESS_START = &HE90          '+ 4 x 2 byte
    Private Const VXOD_TYPE_ADDRESS_START = &HE98          '+ 4 x 2 byte
    Private Const OXR_INPUT_TYPE_ADDRESS_START = &HEA0          '+ 8 byte         - 2 pages
    Private Const _RING_ADDRESS_START = &HEA1
    Private Const PLAY_END_ADDRESS_START = &HEA2
    ''' <summary>
    ''' Computed as &amp;HEA2 + 14 = &amp;HEB0.
    ''' </summary>
    Private Const RECORD_END_ADDRESS_START = (PLAY_END_ADDRESS_START + 14)

    ''' <summary>
    ''' DEVICE_ID takes the 4 bytes up to &amp;HEC6. SERVER_2 gets 32 bytes up to &amp;HEE6, and
    ''' PORT_2 gets 16 bytes up to &amp;HEF6.
    ''' </summary>
    Private Const DEVICE_ID_ADDRESS_START = &HEC2     '+ 4 byte
    Private Const SERVER_2_ADDRESS_START = &HEC6     '+ 4 byte
    Private Const PORT_2_ADDRESS_START = &HEE6     '+ 4 byte
    Private Const ARM_DISARM_PIN_ADDRESS_START = &HEF6

    Private Const GPRS_PROTOCOL_ADDRESS_START = &HEFA     '1 PAGE END
    Private Const FORCE_PIN_ADDRESS_START = &HEFB
    Private Const FRAUD_SMS_ADDRESS_START = &HEFF
    ''' <summary>
    ''' RF hysteresis spans 16 bytes, &amp;HF00 to &amp;HF0F, which matches radio_max. DS1820
    ''' hysteresis spans 8 bytes, &amp;HF10 to &amp;HF17, which matches termo_max.
    ''' </summary>
    Private Const RF_TERMO_HYST_ADDRESS_START = &HF00
    Private Const DS1820_HYST_ADDRESS_START = &HF10
    Private Const INPUT_OBRIV_ADDRESS_START = &HF18
    Private Const INPUT_KZ_ADDRESS_START = &HF19
    Private Const NO_TIMEOUT_ADDRESS_START = &HF1A
    Private Const OUTPUT_BY_CALL_ADDRESS_START = &HF1B

    Private Const OUTPUT_INVERT_ADDRESS_START = &HF1C
    Private Const ARM_CALLBACK_ADDRESS_START = &HF1D

    Private Const EXTERNAL_BBP_ADDRESS_START = &HF1E
    ''' <summary>
    ''' With a 3.28 V reference and a divider of 10, a full-scale reading of 4095 corresponds to
    ''' 3.28 × 10 = 32.8 V at the divider input.
    ''' </summary>
    Private Const opora As Double = 3.28                              'опорное напряжение на АЦП
    Private Const max_adc = 4095 'максимальное значение АЦП
    Private Const devision As Integer = 10   'коэффициент деления на входе АЦП

    Private Const GSM_JAMMING_SMS_ADDRESS_START = &HF20
    Private Const JAMMING_BEEP_ADDRESS_START = &HF21
    ''' <summary>
    ''' The output mode block spans 8 bytes, &amp;HF22 to &amp;HF29, which matches vyxod_max.
    ''' </summary>
    Private Const OUTPUT_MODE_ADDRESS_START = &HF22

    Private Const SMS_NOT_OWNER_DENIED_ADDRESS_START = &HF2A
    Private Const DTMF_NOT_OWNER_DENIED_ADDRESS_START = &HF2B
    Private Const SMS_OWNER_DENIED_ADDRESS_START = &HF2C
    Private Const DTMF_OWNER_DENIED_ADDRESS_START = &HF2D
    ''' <summary>
    ''' The USSD balance string gets 20 bytes, &amp;HF2E to &amp;HF41. The balance level takes 2
    ''' bytes before OUTPUT_GROUP at &amp;HF44, which in turn gets 8 bytes.
    ''' </summary>
    Private Const BALANCE_USSD_ADDRESS_START = &HF2E
    Private Const BALANCE_LEVEL_ADDRESS_START = &HF42
    Private Const OUTPUT_GROUP_ADDRESS_START = &HF44


    'NO TIMEOUT
    Private Const OUTPUT_TIME_OUT_LEN_ADDRESS_START = &HF4C
    ''' <summary>
    ''' The main and external power filter lengths get 2 bytes each. The input filter block runs 32
    ''' bytes, &amp;HF60 to &amp;HF7F.
    ''' </summary>
    Private Const INPUT_MAIN_POWER_FILTR_LEN_ADDRESS_START = &HF5C
    Private Const INPUT_EXT_POWER_FILTR_LEN_ADDRESS_START = &HF5E
    Private Const INPUT_FILTR_LEN_ADDRESS_START = &HF60

    ''' <summary>
    ''' The wire and RF timeout blocks are 16 bytes each and end at &amp;HFA0.
    ''' </summary>
    Private Const WIRE_TIME_OUT_LEN_ADDRESS_START = &HF80
    Private Const RF_TIME_OUT_LEN_ADDRESS_START = &HF90

    ''' <summary>
    ''' APN and SERVER_1 each sit in 32-byte slots with a length limit of 31. PORT_1 sits in a
    ''' 16-byte slot, &amp;HFE0 to &amp;HFEF, with a limit of 7.
    ''' </summary>
    Private Const APN_ADDRESS_START = &HFA0
    Private Const APN_len = 31
    Private Const SERVER_1_ADDRESS_START = &HFC0
    Private Const Server_len = 31
    Private Const PORT_1_ADDRESS_START = &HFE0
    Private Const Port_len = 7
    Private Const GPRS_PERIOD_ADDRESS_START = &HFF0

    Private Const SIRENA_TIME_OUT_LEN_ADDRESS_START = &HFF2
    Private Const TAMPER_TIME_OUT_LEN_ADDRESS_START = &HFF4
    Private Const TERMO_24H_ADDRESS_START = &HFF5
    Private Const INPUT_TAMPER_FILTR_LEN_ADDRESS_START = &HFF6
    Private Const TERMO_SILENT_ADDRESS_START = &HFF8
    Private Const INPUT_INVERT_ADDRESS_START = &HFF9

    Private Const INPUT_NORMA_EVENT_ADDRESS_START = &HFFA
    ''' <summary>
    ''' The last configuration byte stays below &amp;H1000, the end of the second page.
    ''' </summary>
    Private Const FLASH_VALIDITY_ADDRESS_START = &HFFC 'len =1

#End Region


#Region "Адреса в USB"

#Region "Прямые фазы"

    'хозяева
    Private Const OWNER1_PHONE_W1 = &H1               ' 16 bytes
    ''' <summary>
    ''' Each owner phone uses eight consecutive word indexes, and max_len_phone is 16 bytes, so each
    ''' word covers two bytes. Owner 8 therefore starts at 1 + 7 × 8 = 57 = &amp;H39.
    ''' </summary>
    Private Const OWNER1_PHONE_W2 = &H2        '
    Private Const OWNER1_PHONE_W3 = &H3               '
    Private Const OWNER1_PHONE_W4 = &H4            '
    Private Const OWNER1_PHONE_W5 = &H5         '
    Private Const OWNER1_PHONE_W6 = &H6         '
    Private Const OWNER1_PHONE_W7 = &H7         '
    Private Const OWNER1_PHONE_W8 = &H8          '
    Private Const OWNER8_PHONE_W1 = &H39               ' 16 bytes
    Private Const OWNER8_PHONE_W2 = &H3A        '
    Private Const OWNER8_PHONE_W3 = &H3B               '
    Private Const OWNER8_PHONE_W4 = &H3C            '
    Private Const OWNER8_PHONE_W5 = &H3D         '
    Private Const OWNER8_PHONE_W6 = &H3E         '
    Private Const OWNER8_PHONE_W7 = &H3F         '
    Private Const OWNER8_PHONE_W8 = &H40          '
    Private Const PIN_CODE_W2 = &H42          '
    Private Const MODE_FLAGS_W = &H43          '
    Private Const OUTPUT_STATE_W = &H44          '
    ''' <summary>
    ''' Radio min/max words run from 69 to 84, one per radio sensor. Owner group words pack two
    ''' owners each, so four words cover eight owners.
    ''' </summary>
    Private Const RADIO_1_MIN_MAX_W = &H45          '
    Private Const RADIO_16_MIN_MAX_W = &H54          '
    Private Const OWNER_1_2_GROUP_W = &H55          '
    Private Const OWNER_3_4_GROUP_W = &H56          '
    Private Const OWNER_5_6_GROUP_W = &H57          '
    Private Const OWNER_7_8_GROUP_W = &H58          '
    'Радиодатчик
    Private Const RADIO_LOOP = &H59             '

    ''' <summary>
    ''' From here the indexes are written in decimal. RADIO_LOOP is &amp;H59 = 89, so 90 and 91
    ''' follow it directly.
    ''' </summary>
    Private Const DS1820_LOOP = 90             '


    Private Const IBUTTON_LOOP = 91             ' loop 12

    ''' <summary>
    ''' One min/max word per thermal sensor, 92 to 99.
    ''' </summary>
    Private Const DS1820_1_MIN_MAX_W = 92       'W2
    Private Const DS1820_8_MIN_MAX_W = 99       'W2


    ''' <summary>
    ''' Each thermal sensor gets four words, which is 8 bytes and matches max_len_termo_code. Sensor
    ''' 8 therefore starts at 100 + 7 × 4 = 128.
    ''' </summary>
    Private Const START_T_ADDR = 100
    Private Const DS1820_1_W1 = 100         'old code
    Private Const DS1820_1_W2 = 101
    Private Const DS1820_1_W3 = 102
    Private Const DS1820_1_W4 = 103         'old name

    Private Const DS1820_8_W1 = 128
    Private Const DS1820_8_W2 = 129
    Private Const DS1820_8_W3 = 130
    Private Const DS1820_8_W4 = 131         'old name


    ''' <summary>
    ''' Each iButton gets three words, which is 6 bytes and matches max_len_IButton_code. Entry 12
    ''' therefore starts at 132 + 11 × 3 = 165.
    ''' </summary>
    Private Const START_IBUTTON_ADDR = 132
    Private Const IBUTTON_1_W1 = 132        'old code 6b
    Private Const IBUTTON_1_W2 = 133
    Private Const IBUTTON_1_W3 = 134        'old name 6b

    Private Const IBUTTON_12_W1 = 165
    Private Const IBUTTON_12_W2 = 166
    Private Const IBUTTON_12_W3 = 167

    ''' <summary>
    ''' Group words pack two entries each: six words for twelve iButtons and four for eight thermal
    ''' sensors.
    ''' </summary>
    Private Const IBUTTON_1_2_GROUP_W = 168
    Private Const IBUTTON_3_4_GROUP_W = 169
    Private Const IBUTTON_5_6_GROUP_W = 170
    Private Const IBUTTON_7_8_GROUP_W = 171
    Private Const IBUTTON_9_10_GROUP_W = 172
    Private Const IBUTTON_11_12_GROUP_W = 173
    'Термодатчик
    Private Const DS1820_1_2_GROUP_W = 174
    Private Const DS1820_3_4_GROUP_W = 175
    Private Const DS1820_5_6_GROUP_W = 176
    Private Const DS1820_7_8_GROUP_W = 177
    'Тест ввода 220В
    Private Const TAMPER_220_GROUP_W = 178
    'GSM
    Private Const SMS_ARM_DISARM_W = 179
    Private Const SMS_RING_W = 180
    Private Const ANSWER_ARM_PARAMETER_W = 181
    ''' <summary>
    ''' Eight group words, two radio sensors each, cover all sixteen.
    ''' </summary>
    Private Const RADIO_1_2_GROUP_W = 182
    Private Const RADIO_3_4_GROUP_W = 183
    Private Const RADIO_5_6_GROUP_W = 184
    Private Const RADIO_7_8_GROUP_W = 185
    Private Const RADIO_9_10_GROUP_W = 186
    Private Const RADIO_11_12_GROUP_W = 187
    Private Const RADIO_13_14_GROUP_W = 188
    Private Const RADIO_15_16_GROUP_W = 189
    'настройка GPRS
    Private Const GPRS_PERIOD_W = 190

    ''' <summary>
    ''' Each radio sensor gets two words, which is 4 bytes and matches max_len_radio_code. Sensor 16
    ''' therefore starts at 192 + 15 × 2 = 222. Index 191 is unassigned.
    ''' </summary>
    Private Const START_RADIO_ADDR = 192
    Private Const RADIO_1_W1 = 192          'old code
    Private Const RADIO_1_W2 = 193          'code hi
    Private Const RADIO_16_W1 = 222         'code lo
    Private Const RADIO_16_W2 = 223        'code hi

    Private Const DS1820_1_2_T_NAGREV_W = 224
    Private Const DS1820_3_4_T_NAGREV_W = 225
    Private Const DS1820_5_6_T_NAGREV_W = 226
    Private Const DS1820_7_8_T_NAGREV_W = 227 'old name

    Private Const RADIO_1_2_T_NAGREV_W = 228
    Private Const RADIO_3_4_T_NAGREV_W = 229
    Private Const RADIO_5_6_T_NAGREV_W = 230
    Private Const RADIO_7_8_T_NAGREV_W = 231
    Private Const RADIO_9_10_T_NAGREV_W = 232
    Private Const RADIO_11_12_T_NAGREV_W = 233
    Private Const RADIO_13_14_T_NAGREV_W = 234
    Private Const RADIO_15_16_T_NAGREV_W = 235

    ''' <summary>
    ''' Indexes 236 to 239 are unassigned. The parameter and group words pack two inputs or radio
    ''' sensors per word, and 255 is the highest index, so every index fits in one byte.
    ''' </summary>
    Private Const IN_1_2_PARAMETER_W = 240
    Private Const IN_3_4_PARAMETER_W = 241
    Private Const IN_5_6_PARAMETER_W = 242
    Private Const IN_7_8_PARAMETER_W = 243

    Private Const RADIO_1_2_PARAMETER_W = 244
    Private Const RADIO_3_4_PARAMETER_W = 245
    Private Const RADIO_5_6_PARAMETER_W = 246
    Private Const RADIO_7_8_PARAMETER_W = 247
    Private Const RADIO_9_10_PARAMETER_W = 248
    Private Const RADIO_11_12_PARAMETER_W = 249
    Private Const RADIO_13_14_PARAMETER_W = 250
    Private Const RADIO_15_16_PARAMETER_W = 251

    Private Const IN_1_2_GROUP_W = 252
    Private Const IN_3_4_GROUP_W = 253
    Private Const IN_5_6_GROUP_W = 254
    Private Const IN_7_8_GROUP_W = 255

#End Region

#End Region


    Private Const max_len_IButton_code = 6
    Private Const max_len_termo_code = 8
    Private Const max_len_radio_code = 4
    Private Const max_len_phone = 16

    ''' <summary>
    ''' Counts that match the address blocks: 8 owners, 8 inputs, 16 radio sensors, 8 thermal
    ''' sensors and 8 outputs.
    ''' </summary>
    Private Const owner_max = 8
    Private Const input_max = 8
    Private Const radio_max = 16
    Private Const termo_max = 8
    Private Const vyxod_max = 8

#Region "Режимы работы программы"

    'режимы ОКО

    Private Const DebugMode = 0
    ''' <summary>
    ''' Each mode code is paired with a one-character command below.
    ''' </summary>
    Private Const SWConfigMode = 1
    Private Const UploadConfigMode = 2
    Private Const DownloadConfigMode = 3
    Private Const StateMode = 4
    Private Const UsbIdleMode = 5
    Private Const HandshakeMode = 6     'квитанция
    Private Const IMEIMode = 7          'ответ на запрос скорости

    ''' <summary>
    ''' The lowercase commands d, h, e and s map to the debug, SW, idle and state modes.
    ''' </summary>
    Private Const Debug_Command = "d"                     'ок   SpecialReadMode
    Private Const SW_Command = "h"                     'ок    SWConfigMode
    Private Const UsbIdle_Command = "e"                     'ок
    Private Const State_Command = "s"                     'ок

    Private Const UploadConfig_Command = "U"                   'UploadConfigMode
    Private Const DownloadConfig_Command = "C"                 'DownloadConfigMode
    Private Const Handshake_Command = "R"                     '     HandshakeMode
    Private Const IMEI_Command = "I"                     'IMEI     Запрос скорости  IMEIMode

#End Region


End Class
