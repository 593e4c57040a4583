' Keeps the trial window's labels in step with the trial object, and decides what closing a window
' does. Every handler except the closing and disposal ones returns at once while
' RunProj.isINITIALIZATED is true. Otherwise each one wraps its work between constructing a
' PropertysSobyt and calling its Zavershit. Creation, both activation outcomes and the start and
' cancel buttons all end by calling the refresh button's Click handler directly, so the labels are
' repainted from one routine. Closing either form is cancelled, becomes a plain hide, or exits the
' whole application, depending on its CancelClose and MainForm properties.
Partial Module CodeAlg
    Public WithEvents Окно10Окно10 As runF
    Public WithEvents Окно10Триал10 As runTr ' свойства Окно10.Триал1
    Public WithEvents Окно10КнопкаЗапустить0 As runB
    Public WithEvents Окно10КнопкаОтменить0 As runB
    Public WithEvents Окно10КнопкаОбновить0 As runB
    Public WithEvents _Полезные_объекты0_Полезные_объекты0 As runF

    '===================================================================
    Public Sub Окно10Окно10_Created(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim py As New PropertysSobyt(Окно10Окно10.MyObj, e, Nothing, "Создание")
        Окно10КнопкаОбновить0_Click(Окно10КнопкаОбновить0, Nothing)
        py.Zavershit()
    End Sub
    ''' <summary>
    ''' The checks run in order. A set CancelClose keeps the form open. A form whose MainForm text
    ''' matches the translated "Да" (case-insensitively), or any form closing while proj.isCLOSING
    ''' is true, is hidden and the application exits. Any other form is hidden instead of closed.
    ''' </summary>
    Public Sub Окно10Окно10_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If DaOrNet(Окно10Окно10.Props.CancelClose) Then
            e.Cancel = True
        ElseIf UCase(Окно10Окно10.Props.MainForm) = UCase(trans("Да", False, False, False)) Or proj.isCLOSING Then
            Окно10Окно10.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            Окно10Окно10.Hide()
        End If
    End Sub
    ''' <summary>
    ''' For a main form, disposal sets proj.isCLOSING before exiting, so closing handlers that run
    ''' afterwards take the exit branch instead of cancelling.
    ''' </summary>
    Public Sub Окно10Окно10_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(Окно10Окно10.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub
    '-------------------------------- _Полезные_объекты0 - 

    '===================================================================
    Public Sub _Полезные_объекты0_Полезные_объекты0_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Same three-way closing rule as the trial window, applied to this form's own CancelClose
        ' and MainForm properties.
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.CancelClose) Then
            e.Cancel = True
        ElseIf UCase(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) = UCase(trans("Да", False, False, False)) Or proj.isCLOSING Then
            _Полезные_объекты0_Полезные_объекты0.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            _Полезные_объекты0_Полезные_объекты0.Hide()
        End If
    End Sub
    Public Sub _Полезные_объекты0_Полезные_объекты0_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Whether activation fails or succeeds, the handler only repaints the window from the trial
    ''' object's current state.
    ''' </summary>
    Public Sub Окно10Триал10_Activationfailed(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim py As New PropertysSobyt(Окно10Триал10.MyObj, e, Nothing, "Активация неудачная")
        Окно10КнопкаОбновить0_Click(Окно10КнопкаОбновить0, Nothing)
        py.Zavershit()
    End Sub
    Public Sub Окно10Триал10_Activationsuccessul(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim py As New PropertysSobyt(Окно10Триал10.MyObj, e, Nothing, "Активация успешная")
        Окно10КнопкаОбновить0_Click(Окно10КнопкаОбновить0, Nothing)
        py.Zavershit()
    End Sub
    '-------------------------------- Окно10КнопкаЗапустить0 Начальный класс Button
    Public Sub Окно10КнопкаЗапустить0_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim py As New PropertysSobyt(Окно10КнопкаЗапустить0.MyObj, e, Nothing, "Клик")
        ' The trial object is looked up by its unique name on each click rather than read from the
        ' Окно10Триал10 field, and the refresh that follows shows the state after TrialStart.
        RunProj.GetObjFromUniqName("Окно1.Триал1").Props.TrialStart()
        Окно10КнопкаОбновить0_Click(Окно10КнопкаОбновить0, Nothing)
        py.Zavershit()
    End Sub
    '-------------------------------- Окно10КнопкаОтменить0 Начальный класс Button
    Public Sub Окно10КнопкаОтменить0_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim py As New PropertysSobyt(Окно10КнопкаОтменить0.MyObj, e, Nothing, "Клик")
        ' After ActivationCancel, the refresh below shows the trial's resulting state.
        RunProj.GetObjFromUniqName("Окно1.Триал1").Props.ActivationCancel()
        Окно10КнопкаОбновить0_Click(Окно10КнопкаОбновить0, Nothing)
        py.Zavershit()
    End Sub
    '-------------------------------- Окно10КнопкаОбновить0 Начальный класс Button
    Public Sub Окно10КнопкаОбновить0_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim py As New PropertysSobyt(Окно10КнопкаОбновить0.MyObj, e, Nothing, "Клик")
        ' Each label gets one trial property as its text: started state, user ID, days left,
        ' activation and remark.
        RunProj.GetObjFromUniqName("Окно1.НадписьЗапущен").Props.Text = RunProj.GetObjFromUniqName("Окно1.Триал1").Props.TrialStarted
        RunProj.GetObjFromUniqName("Окно1.ТекстID").Props.Text = RunProj.GetObjFromUniqName("Окно1.Триал1").Props.IdUser
        RunProj.GetObjFromUniqName("Окно1.НадписьДней").Props.Text = RunProj.GetObjFromUniqName("Окно1.Триал1").Props.DaysLeft
        RunProj.GetObjFromUniqName("Окно1.НадписьЗарегистрирована").Props.Text = RunProj.GetObjFromUniqName("Окно1.Триал1").Props.Activation
        RunProj.GetObjFromUniqName("Окно1.НадписьПримечание").Props.Text = RunProj.GetObjFromUniqName("Окно1.Триал1").Props.Remark
        ' The prefix is added only when a remark exists, so an empty remark leaves the label
        ' empty; a remark "X" becomes "Примечание: X".
        If RunProj.GetObjFromUniqName("Окно1.НадписьПримечание").Props.Text <> "" Then
            RunProj.GetObjFromUniqName("Окно1.НадписьПримечание").Props.Text = ("Примечание: " & RunProj.GetObjFromUniqName("Окно1.НадписьПримечание").Props.Text)
        End If
        py.Zavershit()
    End Sub
End Module
''' <summary>
''' Holds parallel arrays of split markers, text pieces and indexes; each constructor fills a
''' different subset and leaves the rest Nothing.
''' </summary>
Public Structure MySplitStruct
    Public splity() As String
    Public texty() As String
    Public indexy() As Integer
    ''' <summary>
    ''' splity and texty refer to the caller's arrays rather than copies, and indexy stays Nothing.
    ''' </summary>
    Sub New(ByVal splits() As String, ByVal texts() As String)
        splity = splits
        texty = texts
    End Sub
    ''' <summary>
    ''' The Boolean argument is never read and only selects this overload. ParamArray lets texts be
    ''' passed one by one; splity stays Nothing and indexy holds a single 0.
    ''' </summary>
    Sub New(ByVal nennuzhnaya_peremennaya As Boolean, ByVal ParamArray texts() As String)
        texty = texts
        ReDim indexy(0)
        indexy(0) = 0
    End Sub
    Sub New(ByVal splits() As String, ByVal texts() As String, ByVal indexs() As Integer)
        splity = splits
        texty = texts
        indexy = indexs
    End Sub
    ''' <summary>
    ''' Wraps one string as a one-element texty, with one-element splity and indexy beside it.
    ''' </summary>
    Sub New(ByVal texts As String)

        ReDim splity(0)
        splity(0) = 0
        ReDim texty(0)
        texty(0) = texts
        ReDim indexy(0)
        indexy(0) = 0
    End Sub

End Structure
