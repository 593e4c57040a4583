''' <summary>
''' The run-time helpers that the program's code calls: the prefix of built-in command names, the
''' interface language, yes/no values and the running program.
''' </summary>
Module Runtime
    ''' <summary>Marks built-in command names; UCase leaves it as it is.</summary>
    Public Const MyZnak As String = "#"

    ''' <summary>The running program: RunProj and proj are two names of it.</summary>
    Public ReadOnly RunProj As New RunningProgram
    Public ReadOnly proj As RunningProgram = RunProj

    ''' <summary>
    ''' A name in the program's interface language. The program's names are written in its one
    ''' language, so the text comes back as it is whatever the flags say.
    ''' </summary>
    Function trans(ByVal text As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean) As String
        Return text
    End Function

    ''' <summary>True where the value is "Да" in any letter case, else False.</summary>
    Function DaOrNet(ByVal value As Object) As Boolean
        Return UCase(value) = UCase(trans("Да", False, False, False))
    End Function
End Module

''' <summary>The running program: its objects by unique name and its state.</summary>
Public Class RunningProgram
    ''' <summary>Set while the start creates the objects and sets their first properties.</summary>
    Public isINITIALIZATED As Boolean
    ''' <summary>Set when the main window ends the program.</summary>
    Public isCLOSING As Boolean
    Private ReadOnly objects As New Dictionary(Of String, runObj)

    ''' <summary>Registers an object's MyObj under its unique name: window name, a dot, object name.</summary>
    Public Sub Register(ByVal uniqName As String, ByVal MyObj As runObj())
        objects(uniqName) = MyObj(0)
    End Sub

    Public Function GetObjFromUniqName(ByVal uniqName As String) As runObj
        Return objects(uniqName)
    End Function
End Class

''' <summary>One object of the program: its control or component, whose own members are its properties.</summary>
Public Class runObj
    Public ReadOnly obj As Object

    Sub New(ByVal obj As Object)
        Me.obj = obj
    End Sub

    Public ReadOnly Property Props As Object
        Get
            Return obj
        End Get
    End Property
End Class

''' <summary>
''' The event being handled, made as a handler begins and ended with Zavershit; the program reads
''' none of its values.
''' </summary>
Public Class PropertysSobyt
    Sub New(ByVal MyObj As Object, ByVal e As EventArgs, ByVal Arguments As Object, ByVal Name As String)
    End Sub

    Public Sub Zavershit()
    End Sub
End Class
