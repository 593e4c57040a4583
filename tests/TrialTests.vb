''' <summary>
''' Drives the trial through the main window's buttons on a fresh registry key, then checks the
''' labels, the activation window and what ends up stored.
''' </summary>
Public Class TrialTests
    Inherits ProgramTest

    <Fact>
    Sub StartOnFreshKeyShowsActivationWindow()
        CodeAlg.Окно10КнопкаЗапустить0.PerformClick()
        Assert.Equal("Да", Text("НадписьЗапущен"))
        ' With no start stored, DaysLeft returns DaysTotal as it stands.
        Assert.Equal("30", Text("НадписьДней"))
        Assert.True(Trial.Window.Visible)
    End Sub

    <Theory>
    <InlineData(10, "20")>
    <InlineData(40, "0")>
    Sub DaysLeftCountFromStoredStart(ByVal daysBack As Integer, ByVal expected As String)
        Store("Start", Date.Today.AddDays(-daysBack).ToString("yyyy-MM-dd"))
        CodeAlg.Окно10КнопкаОбновить0.PerformClick()
        Assert.Equal(expected, Text("НадписьДней"))
    End Sub

    <Theory>
    <InlineData("0123456789ABCDEF")>
    <InlineData("")>
    Sub WrongKeyFailsAndStoresNothing(ByVal key As String)
        Dim failed As Boolean
        ' The handler also checks that the event's sender is the trial itself.
        AddHandler Trial.Activationfailed, Sub(sender, e) failed = sender Is Trial
        CodeAlg.Окно10КнопкаЗапустить0.PerformClick()
        Trial.Window.KeyField.Text = key
        Trial.Window.CheckButton.PerformClick()
        Assert.True(failed)
        Assert.Equal(Trial.MessageFailed, Trial.Window.MessageLabel.Text)
        ' A failed check leaves the activation window open, because only the right key closes it.
        Assert.True(Trial.Window.Visible)
        Assert.Equal("Примечание: " & Trial.MessageFailed, Text("НадписьПримечание"))
        Assert.Equal("Нет", Text("НадписьЗарегистрирована"))
        Assert.Null(Stored("Key"))
    End Sub

    <Fact>
    Sub CancelRemovesStoredKey()
        ' The key is written straight to the registry, so the cancel button alone has to clear it.
        Store("Key", "0123456789ABCDEF")
        CodeAlg.Окно10КнопкаОтменить0.PerformClick()
        Assert.Null(Stored("Key"))
    End Sub
End Class
