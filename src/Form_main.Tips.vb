' Sets up the form's ToolTip1 component and attaches Russian hover help to the form's buttons,
' checkboxes, text boxes, combo boxes and labels. The help is grouped by settings section: users,
' key groups, wired inputs, wireless and temperature sensors, server data transfer, general
' security behaviour, arming inputs, keypad, outputs, radio sockets and signal level. All of it
' happens in set_tips, the only method here, which has to be called from elsewhere in the class
' before any of this help appears. A single local string, word, is reused so that one text lands
' on both an input control and its label, or serves as a prefix for group numbers 1 to 8. The
' method reads no form state, changes nothing but tooltip settings and texts, and reports any
' exception in a message box instead of raising it.
Partial Class Form_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calling this again is harmless: SetToolTip replaces the text already registered for a
    ''' control, so each control ends up with the latest string and not a second tooltip.
    ''' </summary>
    Private Sub set_tips()
        ' Any exception from a property assignment or a SetToolTip call jumps straight to the
        ' Catch. Every assignment after the failing one is skipped, so those controls get no
        ' tooltip, and the caller never sees the error.
        Try
            '== Описание доп.свойств ToolTip
            ToolTip1.AutoPopDelay = 15000   'Show a ToolTip for 15 seconds.
            ToolTip1.InitialDelay = 500     'Pause for 1/2 second before ToolTip appears.
            ToolTip1.ReshowDelay = 100      'Show ToolTip quickly when re-hovering.
            ToolTip1.IsBalloon = True       'Show ToolTip in balloon form.
            ToolTip1.UseFading = True       'Fade or animate the ToolTip.
            ' ShowAlways lets tooltips appear even while the form is not the active window, not
            ' only when it has focus.
            ToolTip1.ShowAlways = True      ' проявлять всегда
            '== Действия на кнопках
            ToolTip1.SetToolTip(Button_download, "Записать установленные настройки в память прибора")
            ToolTip1.SetToolTip(Button_upload, "Считать и отобразить настройки из памяти прибора")
            ToolTip1.SetToolTip(Button_save_file, "Записать установленные настройки в указанный файл")
            ToolTip1.SetToolTip(Button_open_file, "Считать и отобразить настройки из сохраненного ранее файла")
            ToolTip1.SetToolTip(Button_default, "Установить все настройки в заводские значения")
            ' The text tells the user to pick the COM port before pressing this button. This
            ' method itself does not check or open any port.
            ToolTip1.SetToolTip(Button_open_port, "Для установления соединения с прибором выберете его СОМ-порт и нажмите эту кнопку")
            ToolTip1.SetToolTip(Button_exit, "Для окончания работы с кофигуратором нажмите эту кнопку")
            '== Текстовое поле номера телефона для пользователей охраны
            ToolTip1.SetToolTip(TextBox_phone, "Введите номер телефона пользователя в международном формате (например, +380671234567)")
            '== Пользователь охранных групп
            ToolTip1.SetToolTip(Label_owner_gr, "Установка доступа (вкл/выкл охраны, оповещение) пользователя к определенным охранным группам")
            ' In a VB string literal, each doubled quote produces one quote character, so the
            ' tooltip shows the word in single quotation marks. The string ends with a hyphen so
            ' that the group number appended below reads as "group-1" to "group-8".
            Dim word As String = "Установите ""галку"" для включения доступа пользователя к группе-"
            ' Here + joins the texts because both operands are String. The later sections use &,
            ' which gives the same result. With +, a numeric operand would make VB attempt
            ' addition instead, so & is the safer choice if a number is ever passed in.
            ToolTip1.SetToolTip(CheckBox_owner_gr1, word + "1")
            ToolTip1.SetToolTip(CheckBox_owner_gr2, word + "2")
            ToolTip1.SetToolTip(CheckBox_owner_gr3, word + "3")
            ToolTip1.SetToolTip(CheckBox_owner_gr4, word + "4")
            ToolTip1.SetToolTip(CheckBox_owner_gr5, word + "5")
            ToolTip1.SetToolTip(CheckBox_owner_gr6, word + "6")
            ToolTip1.SetToolTip(CheckBox_owner_gr7, word + "7")
            ToolTip1.SetToolTip(CheckBox_owner_gr8, word + "8")
            ' The text warns that clearing this box turns off every SMS notification to the user,
            ' including alarm, power and arming messages, not only one kind.
            ToolTip1.SetToolTip(CheckBox_owner_sms, "Установите ""галку"" для активации sms-оповещения на пользователя. Если снять, то не будет никаких sms-оповещений по тревоге, питанию, охране.")
            ToolTip1.SetToolTip(CheckBox_owner_ring, "Установите ""галку"" для включения звонка пользователю при тревоге")
            ToolTip1.SetToolTip(CheckBox_owner_timeout, "Установите ""галку"" для отключения ограничения длительности соединения при входящем звонке пользователя")
            ToolTip1.SetToolTip(CheckBox_owner_arm_callback, "Установите ""галку"" для включения обратного ""короткого"" звонка с прибора на пользователя в случае постановки на охрану звонком без соединения.")
            ToolTip1.SetToolTip(CheckBox_owner_sms_arm, "Установите ""галку"" для включения sms-оповещения на пользователя при постановке в охрану любой из доступной ему группы, также будут приходить смс и при ошибке постановки.")
            ToolTip1.SetToolTip(CheckBox_owner_sms_disarm, "Установите ""галку"" для включения sms-оповещения на пользователя при снятии с охраны любой из доступной ему группы")
            ' Both this tooltip and the fraud one below carry an all-caps warning that the
            ' detection can trigger on ordinary noise or operator spam. Keep the warning if the
            ' text is edited.
            ToolTip1.SetToolTip(CheckBox_owner_sms_jumming, "Установите ""галку"" для включения sms-оповещения на пользователя при попытке глушения GSM-сигнала. ВНИМАНИЕ! МОЖЕТ РЕАГИРОВАТЬ НА БЫТОВОЙ ШУМ ИЛИ ВНУТРИСЕТЕВЫЕ ПОМЕХИ.")
            ToolTip1.SetToolTip(CheckBox_owner_sms_fraud, "Установите ""галку"" для включения sms-оповещения на пользователя при попытке подбора секретного кода управления. ВНИМАНИЕ! МОЖЕТ РЕАГИРОВАТЬ НА SMS-СПАМ ОПЕРАТОРА СВЯЗИ.")
            ToolTip1.SetToolTip(CheckBox_sms_owner_denied, "Установите ""галку"" для блокировки доступа к sms-управлению для этого пользователя - не будут выполнятся sms-команды от него")
            ToolTip1.SetToolTip(CheckBox_dtmf_owner_denied, "Установите ""галку"" для блокировки доступа к DTMF-управлению для этого пользователя - не будут выполнятся DTMF-команды от него")
            '== Ключ IButton охранных групп
            ToolTip1.SetToolTip(Label_IButton_gr, "Установка доступа (вкл/выкл охраны) ключа к определенным охранным группам")
            ' word is reassigned before each new section. Any line that reads word must therefore
            ' come after the assignment of the text meant for it, or it silently picks up the
            ' previous section's text.
            word = "Установите ""галку"" для доступа ключа к группе-"
            ToolTip1.SetToolTip(CheckBox_IButton_gr1, word + "1")
            ToolTip1.SetToolTip(CheckBox_IButton_gr2, word + "2")
            ToolTip1.SetToolTip(CheckBox_IButton_gr3, word + "3")
            ToolTip1.SetToolTip(CheckBox_IButton_gr4, word + "4")
            ToolTip1.SetToolTip(CheckBox_IButton_gr5, word + "5")
            ToolTip1.SetToolTip(CheckBox_IButton_gr6, word + "6")
            ToolTip1.SetToolTip(CheckBox_IButton_gr7, word + "7")
            ToolTip1.SetToolTip(CheckBox_IButton_gr8, word + "8")
            '== ПЛАТА. Шлейфы. охранного входа
            ToolTip1.SetToolTip(CheckBox_vxod_24h, "Установите ""галку"" для режима ""круглосуточный"" - оповещение при тревоге как при ВКЛ, так и при ВЫКЛ охране группы, к которой принадлежит датчик")
            ToolTip1.SetToolTip(CheckBox_vxod_silent, "Установите ""галку"" для режима ""тихий"" - оповещение при тревоге без сигнала Сирены")
            ' One text is shared by the delay combo box and its label, so hovering over either
            ' shows the same help. The text also tells the user that 0 means no delay.
            word = "Установить для входа задержку тревожного оповещения после его срабатывания. Если не ВЫКЛ охрану этого входа на протяжении этой задержки, то по ее истечению произойдет тревожное оповещение. 0 - ВЫКЛ задержка"
            ToolTip1.SetToolTip(ComboBox_vxod_delay, word)
            ToolTip1.SetToolTip(Label_vxod_delay, word)
            ' The label gets an instruction while its combo box gets only a short heading. Unlike
            ' the delay pair above, these two controls do not share a text.
            ToolTip1.SetToolTip(Label_vxod_type, "Установите тип шлейфа (способ подключения)")
            ToolTip1.SetToolTip(ComboBox_vxod_type, "Типы шлейфа")
            ToolTip1.SetToolTip(Label_vxod_mode, "Установите режим входа")
            ToolTip1.SetToolTip(ComboBox_vxod_mode, "Режимы входа")
            ' The wired-input group checkboxes follow the same prefix-plus-number pattern as the
            ' user and key groups, but they mean membership of the input in a group rather than
            ' access to it.
            word = "Установите ""галку"" для принадлежности входа к группе-"
            ToolTip1.SetToolTip(CheckBox_vxod_gr1, word & "1")
            ToolTip1.SetToolTip(CheckBox_vxod_gr2, word & "2")
            ToolTip1.SetToolTip(CheckBox_vxod_gr3, word & "3")
            ToolTip1.SetToolTip(CheckBox_vxod_gr4, word & "4")
            ToolTip1.SetToolTip(CheckBox_vxod_gr5, word & "5")
            ToolTip1.SetToolTip(CheckBox_vxod_gr6, word & "6")
            ToolTip1.SetToolTip(CheckBox_vxod_gr7, word & "7")
            ToolTip1.SetToolTip(CheckBox_vxod_gr8, word & "8")
            ' The filter length is entered in units of 10 ms, so a value of 50 means the input
            ' must stay in its new state for 500 ms before the change is accepted.
            word = "Установить время (одна единица 10 милисекунд), напротяжении которого вход должен непрерывно находится в новом состоянии после его измененеия, в результате чего принимается решение о его новом состоянии"
            ToolTip1.SetToolTip(TextBox_filtr_len, word)
            ToolTip1.SetToolTip(Label_filtr_len, word)
            ' This uses the same 10 ms unit as the input filter, applied to the battery staying
            ' below 11 V. For example, 300 means 3 s of continuous low voltage before the battery
            ' counts as discharged.
            word = "Установить время (одна единица 10 милисекунд), напротяжении которого АКБ должен непрерывно находится в состоянии с напряжением ниже 11В, в результате чего принимается решение о его разряде"
            ToolTip1.SetToolTip(TextBox_filtr_AKB_len, word)
            ToolTip1.SetToolTip(Label_filtr_AKB_len, word)
            ' The value is in units of 100 mV. For example, 120 means 12.0 V: a supply above it
            ' counts as mains present, and one below it as mains lost. The text also says 0
            ' selects the internal supply with battery.
            word = "При использовании внешнего ББП и резервной АКБ необходимо установить напряжение внешнего питания прибора для анализа состояния 220В. Одна единица 100 миливольт, например, значение 133 (13.3В). Если питание прибора выше этого значения, то 220В есть, а если ниже - нет. Значение 0 - использование внутреннего ББП с АКБ."
            ToolTip1.SetToolTip(TextBox_external_bbp, word)
            ToolTip1.SetToolTip(Label_external_bbp, word)
            ' This pause is in whole seconds, unlike the 10 ms filter units above, so a value of
            ' 10 means 10 s during which the input is ignored after an alarm.
            word = "Установить время паузы (в секундах), во время которой прибор не будет анализировать изменение состояния входа после его тревожного срабатывания"
            ToolTip1.SetToolTip(TextBox_vxod_timeout, word)
            ToolTip1.SetToolTip(Label_vxod_timeout, word)
            ToolTip1.SetToolTip(CheckBox_vxod_norma_event, "Установите ""галку"" для оповещения о восстановлении проводного входа (переход в состояние НОРМА)")
            ' The same text goes on the label and the combo box that choose which wired-input
            ' state counts as normal and which as violated.
            word = "Условие состояния НОРМА и НАРУШЕНО для проводного входа"
            ToolTip1.SetToolTip(Label_invert, word)
            ToolTip1.SetToolTip(ComboBox_invert, word)
            ToolTip1.SetToolTip(CheckBox_sms_vxod, "Установите ""галку"" для sms-оповещения при нарушении/восстановлении входа")
            ToolTip1.SetToolTip(CheckBox_ring_vxod, "Установите ""галку"" для оповещения звонком при нарушении входа")
            '== Плата. Радиодатчики
            ToolTip1.SetToolTip(CheckBox_radio_24h, "Установите ""галку"" для режима ""круглосуточный"" - оповещение при тревоге как при ВКЛ, так и при ВЫКЛ охране группы, к которой принадлежит датчик. Пожарный датчик и тревожная кнопка ВСЕГДА будут ""КРУГЛОСУТОЧНЫЕ"", не зависимо от положения этого выключателя, ибо происходит автоматическое определение этих датчиков")
            ToolTip1.SetToolTip(CheckBox_radio_silent, "Установите ""галку"" для режима ""тихий"" - оповещение при тревоге без сигнала Сирены")
            ' The wireless delay text mirrors the wired one above, including 0 meaning no delay,
            ' but it is a separate literal. Edits to one do not carry over to the other.
            word = "Установить для беспроводного датчика задержку тревожного оповещения после его срабатывания. Если не ВЫКЛ охрану этого датчика на протяжении этой задержки, то по ее истечению произойдет тревожное оповещение. 0 - ВЫКЛ задержка"
            ToolTip1.SetToolTip(ComboBox_radio_delay, word)
            ToolTip1.SetToolTip(Label_radio_delay, word)
            word = "Установите ""галку"" для принадлежности беспроводного датчика к группе-"
            ToolTip1.SetToolTip(CheckBox_radio_gr1, word & "1")
            ToolTip1.SetToolTip(CheckBox_radio_gr2, word & "2")
            ToolTip1.SetToolTip(CheckBox_radio_gr3, word & "3")
            ToolTip1.SetToolTip(CheckBox_radio_gr4, word & "4")
            ToolTip1.SetToolTip(CheckBox_radio_gr5, word & "5")
            ToolTip1.SetToolTip(CheckBox_radio_gr6, word & "6")
            ToolTip1.SetToolTip(CheckBox_radio_gr7, word & "7")
            ToolTip1.SetToolTip(CheckBox_radio_gr8, word & "8")
            ' The three key-fob labels (lock, unlock, home) get only a label tooltip here. The
            ' controls that choose their groups are not given tooltips in this method.
            ToolTip1.SetToolTip(Label_brelok_Arm, "Установите Группы для постановки в охрану кнопкой ""Закрытый замок"" брелока")
            ToolTip1.SetToolTip(Label_brelok_Disarm, "Установите Группы для снятия с охраны кнопкой ""Открытый замок"" брелока")
            ToolTip1.SetToolTip(Label_brelok_home, "Установите Группы для постановки в охрану кнопкой ""Домик"" брелока")
            ' This timeout, in seconds, suppresses repeated identical events from wireless
            ' sensors. It is separate from the wired-input pause set above.
            word = "Установить время паузы (в секундах), напротяжении которой прибор не будет реагировать на одинаковые, подряд идущие события от беспроводных датчиков"
            ToolTip1.SetToolTip(TextBox_radio_timeout, word)
            ToolTip1.SetToolTip(Label_radio_timeout, word)
            ' The Tmin and Tmax texts describe reporting when a reading crosses the threshold in
            ' either direction, not only when it goes beyond it.
            word = "Если показания беспроводного датчика температуры пересекают значение Тмин в любую сторону (повышение/понижение), то происходит оповещение"
            ToolTip1.SetToolTip(Label_radio_Tmin, word)
            ToolTip1.SetToolTip(TextBox_radio_Tmin, word)
            word = "Если показания беспроводного датчика температуры пересекают значение Тмакс в любую сторону (повышение/понижение), то происходит оповещение"
            ToolTip1.SetToolTip(Label_radio_Tmax, word)
            ToolTip1.SetToolTip(TextBox_radio_Tmax, word)
            ' According to the text, 99 acts as the "off" value for Tn. Any other value makes the
            ' matching user output hold that temperature.
            word = "Если не равно 99, то включается режим термостатирования соответвующего пользовательского выхода для поддержания заданной температуры Тн"
            ToolTip1.SetToolTip(Label_radio_Tn, word)
            ToolTip1.SetToolTip(TextBox_radio_Tn, word)
            ToolTip1.SetToolTip(CheckBox_sms_radio, "Выключатель sms-оповещения при нарушении датчика")
            ToolTip1.SetToolTip(CheckBox_ring_radio, "Выключатель оповещения звонком при нарушении датчика")
            ' The text gives the allowed range as 1 to 255 degrees Celsius, the change needed
            ' before a temperature event is sent to the server. Nothing in this method checks that
            ' range.
            word = "Величина изменения температуры термодатчика для генерации событий на сервер о изменении Т. Значения от 1 до 255 градусов Цельсия"
            ToolTip1.SetToolTip(Label_radio_hyst, word)
            ToolTip1.SetToolTip(TextBox_radio_hyst, word)
            '== ПЛАТА. Термодатчики
            ToolTip1.SetToolTip(CheckBox_termo_24h, "Установите ""галку"" для режима ""круглосуточный"" - оповещение при тревоге (превышение выше Тмакс или понижение ниже Тмин) как при ВКЛ, так и при ВЫКЛ охране группы, к которой принадлежит датчик")
            ToolTip1.SetToolTip(CheckBox_termo_silent, "Установите ""галку"" для режима ""тихий"" - оповещение при тревоге (превышение выше Тмакс или понижение ниже Тмин) без сигнала Сирены")
            word = "Установите ""галку"" для принадлежности термодатчика к группе-"
            ToolTip1.SetToolTip(CheckBox_termo_gr1, word & "1")
            ToolTip1.SetToolTip(CheckBox_termo_gr2, word & "2")
            ToolTip1.SetToolTip(CheckBox_termo_gr3, word & "3")
            ToolTip1.SetToolTip(CheckBox_termo_gr4, word & "4")
            ToolTip1.SetToolTip(CheckBox_termo_gr5, word & "5")
            ToolTip1.SetToolTip(CheckBox_termo_gr6, word & "6")
            ToolTip1.SetToolTip(CheckBox_termo_gr7, word & "7")
            ToolTip1.SetToolTip(CheckBox_termo_gr8, word & "8")
            ' These texts match the wireless Tmin/Tmax ones except for the sensor type named, so a
            ' wording change usually has to be made in both sections.
            word = "Если показания адресного датчика температуры пересекают значение Тмин в любую сторону (повышение/понижение), то происходит оповещение"
            ToolTip1.SetToolTip(Label_termo_Tmin, word)
            ToolTip1.SetToolTip(TextBox_termo_Tmin, word)
            word = "Если показания адресного датчика температуры пересекают значение Тмакс в любую сторону (повышение/понижение), то происходит оповещение"
            ToolTip1.SetToolTip(Label_termo_Tmax, word)
            ToolTip1.SetToolTip(TextBox_termo_Tmax, word)
            ' This literal is identical to the wireless Tn text above and is kept as a separate
            ' copy, as is the hysteresis text that follows.
            word = "Если не равно 99, то включается режим термостатирования соответвующего пользовательского выхода для поддержания заданной температуры Тн"
            ToolTip1.SetToolTip(Label_termo_Tn, word)
            ToolTip1.SetToolTip(TextBox_termo_Tn, word)
            word = "Величина изменения температуры термодатчика для генерации событий на сервер о изменении Т. Значения от 1 до 255 градусов Цельсия"
            ToolTip1.SetToolTip(Label_termo_hyst, word)
            ToolTip1.SetToolTip(TextBox_termo_hyst, word)
            '== GPRS over TCP-IP Передача данных на Сервер part 1
            ToolTip1.SetToolTip(CheckBox_gprs_on, "Установите ""галку"" для включения передачи данных на сервер через GPRS")
            ' The text explains that an empty APN field lets the device try to detect the APN
            ' itself, and that the user should fill it in only if that fails.
            word = "Если поле не заполнять, то прибор попытается автоматически определить APN для сим-карт украинских операторов. Если прибору не удается это сделать, то введите APN сим-карты вручную"
            ToolTip1.SetToolTip(TextBox_APN, word)
            ToolTip1.SetToolTip(Label_APN, word)
            '== GPRS over TCP-IP Передача данных на Сервер part 2
            word = "Адрес-1 или доменное имя сервера для приема данных от прибора, например, 203.0.113.83"
            ToolTip1.SetToolTip(TextBox_Server1, word)
            ToolTip1.SetToolTip(Label_server1, word)
            word = "Порт-1 сервера, например, 80"
            ToolTip1.SetToolTip(TextBox_Port1, word)
            ToolTip1.SetToolTip(Label_port1, word)
            '== GPRS over TCP-IP Передача данных на Сервер part 3
            word = "Адрес-2 или доменное имя сервера для приема данных от прибора, например, alarm-server.example"
            ToolTip1.SetToolTip(TextBox_Server2, word)
            ToolTip1.SetToolTip(Label_server2, word)
            word = "Порт-2 сервера, например, 31200"
            ToolTip1.SetToolTip(TextBox_Port2, word)
            ToolTip1.SetToolTip(Label_port2, word)
            ' The text says a non-zero value sends periodic data every that many minutes, but only
            ' when server transfer is on. 0 disables periodic sending.
            word = "Если ВКЛ передача данных на сервер, то при значении не равно 0 прибор будет передавать также и периодические данные на сервер с этим интервалом в минутах."
            ToolTip1.SetToolTip(TextBox_gprs_period, word)
            ToolTip1.SetToolTip(Label_gprs_period, word)
            '== GPRS over TCP-IP Передача данных на Сервер part 4
            word = "Укажите формат передачи данных на сервер."
            ToolTip1.SetToolTip(Label_protocol, word)
            ToolTip1.SetToolTip(ComboBox_protocol, word)
            '== GPRS over TCP-IP Передача данных на Сервер part 5 ID
            word = "Укажите ID прибора для передачи данных на сервер по выбранному протоколу"
            ToolTip1.SetToolTip(Label_ID, word)
            ToolTip1.SetToolTip(TextBox_ID, word)
            '== Общее поведение клиента охраны
            ToolTip1.SetToolTip(CheckBox_arm_wire_control, "Установите ""галку"" для оповещения о нарушенном входе в момент постановки в охрану. Если установлено, то при нарушенном состоянии входа в момент постановки в охрану будет тихое тревожное оповещение сразу же после постановки в охрану")
            ToolTip1.SetToolTip(CheckBox_arm_wireless_control, "Установите ""галку"" для оповещения о нарушенном радиогерконе в момент постановки в охрану. Если установлено, то при нарушенном состоянии радиогеркона в момент постановки в охрану будет тихое тревожное оповещение сразу же после постановки в охрану")
            ' In contrast with the two checks above, this setting stops arming outright while any
            ' sensor is violated.
            ToolTip1.SetToolTip(CheckBox_block_arm, "Установите ""галку"" для блокировки постановки на охрану при нарушенных датчиках. Если установлено, то при нарушенных датчиках в момент произведения попытки постановки на охрану, не произойдет постановка на охрану. Устраните нарушение, повторите попытку постановки на охрану.")
            ToolTip1.SetToolTip(CheckBox_clear_buffer, "Установите ""галку"" для очистки буфера сообщений при снятии охраны. Если не установлено, то все состоявшиеся события до момента снятия охраны будут доставлены пользователям с помощью sms")
            ToolTip1.SetToolTip(CheckBox_arm_silent, "Установите ""галку"" для выключения сигналов Сирены при постановке/снятии охраны")
            ' The four-digit requirement is stated to the user only. This method does not validate
            ' what is typed in any of the three code fields.
            word = "Секретный код Администратора для управления прибором (через смс, клавиатуру ОКО-КВ). ОБЯЗАТЕЛЬНО 4 ЦИФРЫ!!!"
            ToolTip1.SetToolTip(TextBox_code, word)
            ToolTip1.SetToolTip(Label_code, word)
            word = "Секретный код снятия с охраны ""ПОД ПРИНУЖДЕНИЕМ"" (через смс, клавиатуру ОКО-КВ). ОБЯЗАТЕЛЬНО 4 ЦИФРЫ!!! Применяется при вынужденном снятии охраны под принуждением третих лиц."
            ToolTip1.SetToolTip(TextBox_force_code, word)
            ToolTip1.SetToolTip(Label_force_code, word)
            word = "Секретный код исключительно для постановки/снятия охраны (через смс, клавиатуру ОКО-КВ). ОБЯЗАТЕЛЬНО 4 ЦИФРЫ!!!"
            ToolTip1.SetToolTip(TextBox_midalio_kb_code, word)
            ToolTip1.SetToolTip(Label_midalio_kb_code, word)
            ' word now holds the 1-Wire arming delay text. The next line gives a different combo
            ' box its own literal without touching word, so the line after still applies the delay
            ' text to the delay combo box.
            word = "Установить задержку постановки на охрану по входу (ключи IButton или релейная клавиатура) - порт 1Wire"
            ToolTip1.SetToolTip(Label_1W_arm_delay, word)
            ToolTip1.SetToolTip(ComboBox_oxr_vxod_type, "Режим работы входа постановки на охрану")
            ToolTip1.SetToolTip(ComboBox_1W_arm_delay, word)
            ' The RS485 keypad delay is a separate setting from the 1-Wire delay above, with its
            ' own label and combo box pair.
            word = "Установить задержку постановки на охрану клавиатурой ОКО-КВ - порт RS485"
            ToolTip1.SetToolTip(Label_485_arm_delay, word)
            ToolTip1.SetToolTip(ComboBox_485_arm_delay, word)
            word = "Длительность звучания сигнала Сирены при тревоге в секундах"
            ToolTip1.SetToolTip(TextBox_Sirena_Len, word)
            ToolTip1.SetToolTip(Label_sirena_len, word)
            ' The eight armed-state checkboxes each get a full literal that differs only in the
            ' group number, instead of using the word-plus-number pattern of the other group rows.
            ToolTip1.SetToolTip(Label_armed_gr, "Состояние охраны Групп при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr1, "Состояние охраны Группы-1 при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr2, "Состояние охраны Группы-2 при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr3, "Состояние охраны Группы-3 при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr4, "Состояние охраны Группы-4 при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr5, "Состояние охраны Группы-5 при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr6, "Состояние охраны Группы-6 при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr7, "Состояние охраны Группы-7 при считывании/записи настроек")
            ToolTip1.SetToolTip(CheckBox_armed_gr8, "Состояние охраны Группы-8 при считывании/записи настроек")
            ' These two settings block SMS or DTMF commands from numbers that are not configured
            ' users, matching the per-user blocks set earlier.
            ToolTip1.SetToolTip(CheckBox_sms_not_owner_denied, "Установите ""галку"" для блокировки доступа к sms-управлению для чужих номеров - не будут выполнятся sms-команды от них")
            ToolTip1.SetToolTip(CheckBox_dtmf_not_owner_denied, "Установите ""галку"" для блокировки доступа к DTMF-управлению для чужих номеров - не будут выполнятся DTMF-команды от них")
            ' The beep count text says 0 turns the siren beeps off and repeats the noise warning
            ' from the jamming SMS option.
            word = "Количество коротких сигналов выхода Сирена при попытке глушения GSM-сигнала. 0 - выключено. ВНИМАНИЕ! МОЖЕТ РЕАГИРОВАТЬ НА БЫТОВОЙ ШУМ ИЛИ ВНУТРИСЕТЕВЫЕ ПОМЕХИ."
            ToolTip1.SetToolTip(TextBox_jumming_beep, word)
            ToolTip1.SetToolTip(Label_jumming_beep, word)
            ' The balance threshold and USSD texts are each written twice as literals, once for
            ' the text box and once for its label. Any wording change must be made in both places.
            ToolTip1.SetToolTip(TextBox_balance_level, "Порогове значение баланса для оповещения на пользователя-1 при понижении ниже этого значения. Значени 0 - выключена автоматическая проверка баланса.")
            ToolTip1.SetToolTip(TextBox_balance_ussd, "USSD-запрос для автоматической проверки баланса SIM-карты. Например, Киевстар *111#, МТС *101#")
            ToolTip1.SetToolTip(Label_balance_level, "Порогове значение баланса для оповещения на пользователя-1 при понижении ниже этого значения. Значени 0 - выключена автоматическая проверка баланса.")
            ToolTip1.SetToolTip(Label_balance_ussd, "USSD-запрос для автоматической проверки баланса SIM-карты. Например, Киевстар *111#, МТС *101#")
            '== Входные реле постановки и снятия охраны
            word = "Установите ""галку"" для доступа входа постановки/снятия охраны к группе-"
            ToolTip1.SetToolTip(CheckBox_input_group1, word & "1")
            ToolTip1.SetToolTip(CheckBox_input_group2, word & "2")
            ToolTip1.SetToolTip(CheckBox_input_group3, word & "3")
            ToolTip1.SetToolTip(CheckBox_input_group4, word & "4")
            ToolTip1.SetToolTip(CheckBox_input_group5, word & "5")
            ToolTip1.SetToolTip(CheckBox_input_group6, word & "6")
            ToolTip1.SetToolTip(CheckBox_input_group7, word & "7")
            ToolTip1.SetToolTip(CheckBox_input_group8, word & "8")
            '== Клавиатура ОКО-КВ охранных групп
            word = "Установите ""галку"" для доступа клавиатуры ""ОКО-КВ"" к группе-"
            ToolTip1.SetToolTip(CheckBox_KB_group1, word & "1")
            ToolTip1.SetToolTip(CheckBox_KB_group2, word & "2")
            ToolTip1.SetToolTip(CheckBox_KB_group3, word & "3")
            ToolTip1.SetToolTip(CheckBox_KB_group4, word & "4")
            ToolTip1.SetToolTip(CheckBox_KB_group5, word & "5")
            ToolTip1.SetToolTip(CheckBox_KB_group6, word & "6")
            ToolTip1.SetToolTip(CheckBox_KB_group7, word & "7")
            ToolTip1.SetToolTip(CheckBox_KB_group8, word & "8")
            '== Выходы
            word = "Длительность активного состояния выхода при его включении, то есть выход выдает импульс заданной длины (одна единица равна 100 милисекунд). Если равно 0, то выход бистабильный (не выключается автоматически)"
            ToolTip1.SetToolTip(TextBox_output_len, word)
            ToolTip1.SetToolTip(Label_output_len, word)
            ' The output group checkboxes get only a bare "group-N" text. What the groups mean
            ' comes from the section labels below, which explain alarm-triggered and armed-state
            ' switching.
            word = "Группа-"
            ToolTip1.SetToolTip(CheckBox_output_gr1, word & "1")
            ToolTip1.SetToolTip(CheckBox_output_gr2, word & "2")
            ToolTip1.SetToolTip(CheckBox_output_gr3, word & "3")
            ToolTip1.SetToolTip(CheckBox_output_gr4, word & "4")
            ToolTip1.SetToolTip(CheckBox_output_gr5, word & "5")
            ToolTip1.SetToolTip(CheckBox_output_gr6, word & "6")
            ToolTip1.SetToolTip(CheckBox_output_gr7, word & "7")
            ToolTip1.SetToolTip(CheckBox_output_gr8, word & "8")
            ' Per the text, the alarm-group mode switches the output on for the set duration. The
            ' armed-group mode keeps it on until every selected group is disarmed.
            ToolTip1.SetToolTip(Label_output_group_trevoga, "Установите Группы. В случае возникновения тревоги любого из датчиков этих Групп выход автоматически включается на указанную длительность")
            ToolTip1.SetToolTip(Label_output_group_armed, "Установите Группы. В случае постановки на охрану любой из этих Групп выход автоматически включается, а выключается, когда снята охрана для всех этих Групп ")
            ToolTip1.SetToolTip(Label_output_function, "Установите режим работы выхода")
            ToolTip1.SetToolTip(Label_check_group, "Установите Группы")
            ToolTip1.SetToolTip(Label_wired_vxod, "Установите проводные входа")
            ' Inverted mode swaps the active level: the output removes the minus when on and
            ' applies it when off.
            ToolTip1.SetToolTip(CheckBox_invert_output, "Установите ""галку"", если необходим инверсный режим работы выхода, тоесть в состоянии ВКЛ (активен) он убирает минус, а в состоянии ВЫКЛ (не активен) - подает минус")
            ' Like the armed-group boxes, this reflects the state at the time settings are read or
            ' written, not live monitoring.
            word = "Состояние выхода при считывании/записи настроек"
            ToolTip1.SetToolTip(CheckBox_output_state, word)
            ToolTip1.SetToolTip(Label_output_state, word)
            '== Интеграция с розетками TRX-PRO
            word = "Если используется приемопередатчик TRX-PRO, то есть возможность управления радиорозетками типа Expert light FHT-6868 (или аналогичные) в количестве до 4 штук. Синхронно с ВКЛ/ВЫКЛ выходов-1..-4, которые в настроены """"обычном режиме"""", будут также ВКЛ/ВЫКЛ радиорозетки-1..-4. Введите положение первых 5-ти дип-переключателей на радиорозетке - это есть код радиопередатчика пульта управления розетками (0-выкл, 1-вкл, вводить все 5 разрядов). Кроме этого, в розетке-1 установите 6-ой переключатель в положение ВКЛ, а 7,8,9,10 ВЫКЛ, в розетке-2: 7-ой ВКЛ, 6,8,9,10 ВЫКЛ, в розетке-3: 8-ой ВКЛ, 6,7,9,10 ВЫКЛ, в розетке-4: 9-ый ВКЛ, 6,7,8,10 ВЫКЛ."
            ToolTip1.SetToolTip(TextBox_tx_code, word)
            ToolTip1.SetToolTip(Label_tx_code, word)
            '== Уровень GSM-сигнала
            ToolTip1.SetToolTip(Label_GSM_level, "Уровень GSM-сигнала в RSSI единицах: выше 17 - ВЫСОКИЙ уровень, от 10 до 17 - СРЕДНИЙ, ниже 10 - НИЗКИЙ")
        Catch err As Exception
            ' Only the exception message is shown. The remaining tooltips stay unset, and the form
            ' continues running.
            MsgBox(err.Message)
        End Try
    End Sub

End Class
