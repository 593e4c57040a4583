Partial Module CodeAlg
    ''' <summary>The program's start: creates its objects, then runs Окно1 as the main window.</summary>
    Sub Main()
        ' Start assigns Окно10Окно10, so it must run before Application.Run is given that window;
        ' Run returns once the window closes.
        Start()
        Application.Run(Окно10Окно10)
    End Sub

    ''' <summary>
    ''' Creates the windows and their objects with RunProj.isINITIALIZATED set, registers each under
    ''' its unique name and connects the handlers above to their events.
    ''' </summary>
    Sub Start()
        ' The flag stays True through every object creation and handler connection below and is
        ' cleared only at the end of Start.
        RunProj.isINITIALIZATED = True
        Окно10Окно10 = NewWindow("Окно1", "Да")
        Окно10Окно10.ClientSize = New Size(284, 244)
        Окно10КнопкаЗапустить0 = Place(Окно10Окно10, "КнопкаЗапустить", New runB With {.Text = "Запустить"})
        Окно10КнопкаОтменить0 = Place(Окно10Окно10, "КнопкаОтменить", New runB With {.Text = "Отменить"})
        Окно10КнопкаОбновить0 = Place(Окно10Окно10, "КнопкаОбновить", New runB With {.Text = "Обновить"})
        ' The labels take the next rows in this order; their references are dropped, so they are
        ' reached only through RunProj as "Окно1." plus the name.
        For Each name As String In {"НадписьЗапущен", "НадписьДней", "НадписьЗарегистрирована", "НадписьПримечание"}
            Place(Окно10Окно10, name, New runL)
        Next
        ' With three buttons and four labels already in the window, Controls.Count is 7, so this
        ' box's top is 12 + 29 * 7 = 215.
        Place(Окно10Окно10, "ТекстID", New runTB)
        Окно10Триал10 = New runTr With {.DaysTotal = 30, .IdProgram = "Программа1", .IdRegistry = "Триал1",
            .KeyEncryption = "ШифрТриал1", .Caption = "Активация", .FieldText = "Ключ активации:", .ButtonText = "Активировать",
            .MessageSuccess = "Программа активирована", .MessageFailed = "Неверный ключ активации"}
        ' The trial object is registered by hand rather than through Place, so it takes no row in
        ' the window.
        RunProj.Register("Окно1.Триал1", Окно10Триал10.MyObj)
        _Полезные_объекты0_Полезные_объекты0 = NewWindow("Полезные объекты", "Нет")

        ' Handlers are connected only after every object exists.
        AddHandler Окно10Окно10.Created, AddressOf Окно10Окно10_Created
        AddHandler Окно10Окно10.FormClosingNado, AddressOf Окно10Окно10_FormClosingNado
        AddHandler Окно10Окно10.DisposedEnd, AddressOf Окно10Окно10_DisposedEnd
        AddHandler _Полезные_объекты0_Полезные_объекты0.FormClosingNado, AddressOf _Полезные_объекты0_Полезные_объекты0_FormClosingNado
        AddHandler _Полезные_объекты0_Полезные_объекты0.DisposedEnd, AddressOf _Полезные_объекты0_Полезные_объекты0_DisposedEnd
        AddHandler Окно10Триал10.Activationfailed, AddressOf Окно10Триал10_Activationfailed
        AddHandler Окно10Триал10.Activationsuccessul, AddressOf Окно10Триал10_Activationsuccessul
        AddHandler Окно10КнопкаЗапустить0.Click, AddressOf Окно10КнопкаЗапустить0_Click
        AddHandler Окно10КнопкаОтменить0.Click, AddressOf Окно10КнопкаОтменить0_Click
        AddHandler Окно10КнопкаОбновить0.Click, AddressOf Окно10КнопкаОбновить0_Click
        RunProj.isINITIALIZATED = False
    End Sub

    Private Function NewWindow(ByVal name As String, ByVal mainForm As String) As runF
        Dim window As New runF With {.Name = name, .Text = name, .MainForm = mainForm, .CancelClose = "Нет"}
        ' The unique name is the window name, a dot and the window name again, for example
        ' "Окно1.Окно1".
        RunProj.Register(name & "." & name, window.MyObj)
        Return window
    End Function

    ''' <summary>Puts a control into the window on a row of its own and registers it.</summary>
    Private Function Place(Of T As Control)(ByVal window As runF, ByVal name As String, ByVal control As T) As T
        control.Name = name
        ' Rows follow the order of calls: the first control (Count 0) sits at y 12 and the third
        ' at 12 + 29 * 2 = 70, each 23 high.
        control.SetBounds(12, 12 + 29 * window.Controls.Count, 260, 23)
        window.Controls.Add(control)
        ' MyObj is reached through late binding on CObj, so a control without that member fails
        ' only at run time.
        RunProj.Register(window.Name & "." & name, CObj(control).MyObj)
        Return control
    End Function
End Module
