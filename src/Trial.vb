Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.Win32

''' <summary>
''' The trial period and its activation. The start date and the accepted key are stored in the
''' current user's registry under Software\IdRegistry.
''' </summary>
Public Class runTr
    Inherits System.ComponentModel.Component
    Public ReadOnly MyObj As runObj() = {New runObj(Me)}
    Public DaysTotal As Integer
    Public IdProgram As String
    Public IdRegistry As String
    Public KeyEncryption As String
    Public Caption As String
    Public FieldText As String
    Public ButtonText As String
    Public MessageSuccess As String
    Public MessageFailed As String
    ''' <summary>The message of the last activation attempt in this run.</summary>
    Public Remark As String = ""
    Public Event Activationfailed As EventHandler
    Public Event Activationsuccessul As EventHandler
    Friend Window As TrialWindow
    Private Const DateFormat As String = "yyyy-MM-dd"

    Public ReadOnly Property Props As runTr
        Get
            Return Me
        End Get
    End Property

    ''' <summary>The user's ID to ask for a key with: from this machine, its user and the program ID.</summary>
    Public ReadOnly Property IdUser As String
        Get
            Return Hash(Environment.MachineName & "|" & Environment.UserName & "|" & IdProgram)
        End Get
    End Property

    Public ReadOnly Property TrialStarted As String
        Get
            Return If(Stored("Start") Is Nothing, "Нет", "Да")
        End Get
    End Property

    ''' <summary>The total days less the whole days since the stored start, never below 0.</summary>
    Public ReadOnly Property DaysLeft As Integer
        Get
            Dim start As Object = Stored("Start")
            If start Is Nothing Then Return DaysTotal
            Dim passed As Integer = (Date.Today - Date.ParseExact(start, DateFormat, CultureInfo.InvariantCulture)).Days
            Return Math.Max(0, DaysTotal - passed)
        End Get
    End Property

    Public ReadOnly Property Activation As String
        Get
            Return If(IsRightKey(Stored("Key")), "Да", "Нет")
        End Get
    End Property

    ''' <summary>Stores today as the start where none is stored, then asks for a key where the program is not activated.</summary>
    Public Sub TrialStart()
        If Stored("Start") Is Nothing Then Store("Start", Date.Today.ToString(DateFormat, CultureInfo.InvariantCulture))
        If Activation = "Да" Then Exit Sub
        If Window Is Nothing OrElse Window.IsDisposed Then Window = New TrialWindow(Me)
        Window.Show()
    End Sub

    Public Sub ActivationCancel()
        Store("Key", Nothing)
    End Sub

    ''' <summary>The activation window's button: the right key is stored, any other stores nothing.</summary>
    Friend Sub CheckKey(ByVal key As String)
        If IsRightKey(key) Then
            Store("Key", key)
            Window.Close()
            Remark = MessageSuccess
            RaiseEvent Activationsuccessul(Me, EventArgs.Empty)
        Else
            Window.MessageLabel.Text = MessageFailed
            Remark = MessageFailed
            RaiseEvent Activationfailed(Me, EventArgs.Empty)
        End If
    End Sub

    Private Function IsRightKey(ByVal key As Object) As Boolean
        Return key IsNot Nothing AndAlso key = Hash(IdUser & "|" & KeyEncryption)
    End Function

    Private Shared Function Hash(ByVal text As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(text)), 0, 8).Replace("-", "")
        End Using
    End Function

    Private Function Stored(ByVal name As String) As Object
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\" & IdRegistry)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    ''' <summary>Stores a value; Nothing removes it.</summary>
    Private Sub Store(ByVal name As String, ByVal value As String)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\" & IdRegistry)
            If value Is Nothing Then key.DeleteValue(name, False) Else key.SetValue(name, value)
        End Using
    End Sub
End Class

''' <summary>The trial's activation window: the user's ID to copy, a field for the key and a button.</summary>
Friend Class TrialWindow
    Inherits Form
    Friend ReadOnly KeyField As New TextBox
    Friend ReadOnly CheckButton As New Button
    Friend ReadOnly MessageLabel As New Label

    Sub New(ByVal trial As runTr)
        Text = trial.Caption
        ClientSize = New Size(304, 150)
        Controls.Add(New TextBox With {.Text = trial.IdUser, .ReadOnly = True, .Bounds = New Rectangle(12, 12, 280, 23)})
        Controls.Add(New Label With {.Text = trial.FieldText, .Bounds = New Rectangle(12, 41, 280, 20)})
        KeyField.Bounds = New Rectangle(12, 64, 280, 23)
        CheckButton.Text = trial.ButtonText
        CheckButton.Bounds = New Rectangle(12, 93, 280, 23)
        MessageLabel.Bounds = New Rectangle(12, 122, 280, 20)
        Controls.AddRange({KeyField, CheckButton, MessageLabel})
        AddHandler CheckButton.Click, Sub() trial.CheckKey(KeyField.Text)
    End Sub
End Class
