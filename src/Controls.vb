''' <summary>
''' A window of the program. Props.MainForm and Props.CancelClose hold "Да" or "Нет".
''' </summary>
Public Class runF
    Inherits Form
    Public ReadOnly MyObj As runObj() = {New runObj(Me)}
    Public MainForm As String = "Нет"
    Public CancelClose As String = "Нет"
    ''' <summary>Raised once, when the window first loads.</summary>
    Public Shadows Event Created As EventHandler
    ''' <summary>Raised as the window is asked to close; the handler may cancel.</summary>
    Public Event FormClosingNado As FormClosingEventHandler
    Public Event DisposedEnd As EventHandler
    Private inClosing As Boolean

    Public ReadOnly Property Props As runF
        Get
            Return Me
        End Get
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        RaiseEvent Created(Me, e)
    End Sub

    ''' <summary>
    ''' Under Mono, Application.Exit inside a FormClosing handler raises FormClosing on the same
    ''' window again, so FormClosingNado is raised once per closing.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If inClosing Then Exit Sub
        inClosing = True
        Try
            RaiseEvent FormClosingNado(Me, e)
            MyBase.OnFormClosing(e)
        Finally
            inClosing = False
        End Try
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
        If disposing Then RaiseEvent DisposedEnd(Me, EventArgs.Empty)
    End Sub
End Class

Public Class runB
    Inherits Button
    Public ReadOnly MyObj As runObj() = {New runObj(Me)}
End Class

''' <summary>A label; Props.Text is its text.</summary>
Public Class runL
    Inherits Label
    Public ReadOnly MyObj As runObj() = {New runObj(Me)}
End Class

''' <summary>A text box; Props.Text is its text.</summary>
Public Class runTB
    Inherits TextBox
    Public ReadOnly MyObj As runObj() = {New runObj(Me)}
End Class
