''' <summary>
''' Checks the main window: its labels filled from the trial at start, the refresh button rewriting
''' them, and what closing does to the main window and to the helper-objects window.
''' </summary>
Public Class WindowTests
    Inherits ProgramTest

    <Fact>
    Sub StartFillsWindowFromTrial()
        Assert.Equal("Нет", Text("НадписьЗапущен"))
        Assert.Equal("30", Text("НадписьДней"))
        Assert.Equal("Нет", Text("НадписьЗарегистрирована"))
        Assert.Equal("", Text("НадписьПримечание"))
        Assert.Equal(Trial.IdUser, Text("ТекстID"))
    End Sub

    <Fact>
    Sub RefreshReadsLabelsBackFromTrial()
        ' The label is spoiled first, so the assert proves that refresh rewrote it.
        RunProj.GetObjFromUniqName("Окно1.НадписьДней").Props.Text = "?"
        CodeAlg.Окно10КнопкаОбновить0.PerformClick()
        Assert.Equal("30", Text("НадписьДней"))
        Assert.Equal("", Text("НадписьПримечание"))
    End Sub

    <Fact>
    Sub ClosingKeepsOrHidesWindows()
        Dim window As runF = CodeAlg.Окно10Окно10
        ' Setting CancelClose keeps the window visible after Close.
        window.Props.CancelClose = "да"
        window.Close()
        Assert.True(window.Visible)

        Dim useful As runF = CodeAlg._Полезные_объекты0_Полезные_объекты0
        useful.Show()
        useful.Close()
        ' The helper-objects window is hidden, not disposed, and closing it neither ends the
        ' program nor hides the main window.
        Assert.False(useful.Visible)
        Assert.False(useful.IsDisposed)
        Assert.False(proj.isCLOSING)
        Assert.True(window.Visible)
    End Sub

    <Fact>
    Sub ClosingMainWindowEndsProgram()
        Dim window As runF = CodeAlg.Окно10Окно10
        Try
            window.Close()
            Assert.True(window.IsDisposed)
            Assert.True(proj.isCLOSING)
        Finally
            ' proj.isCLOSING is shared state, and tests run one at a time, so it is reset here for
            ' the next test.
            proj.isCLOSING = False
        End Try
    End Sub
End Class
