Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as Sub Main does, less Application.Run, with Триал1 on a registry key of the
''' test's own, and shows Окно1.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable
    Protected ReadOnly Trial As runTr
    ''' <summary>
    ''' Each test instance gets its own random key under Software\Tests, so no two tests share a
    ''' stored start or key, and Dispose deletes the whole tree afterwards.
    ''' </summary>
    Protected ReadOnly KeyPath As String = "Software\Tests\" & Guid.NewGuid().ToString("N")

    Sub New()
        CodeAlg.Start()
        Trial = CodeAlg.Окно10Триал10
        ' runTr puts "Software\" back in front of IdRegistry when it opens the key, so cutting it
        ' off here makes the trial read and write the same key as KeyPath.
        Trial.IdRegistry = KeyPath.Substring("Software\".Length)
        CodeAlg.Окно10Окно10.Show()
    End Sub

    Protected Function Text(ByVal name As String) As String
        Return RunProj.GetObjFromUniqName("Окно1." & name).Props.Text
    End Function

    ''' <summary>
    ''' Registry.GetValue yields Nothing both for a missing key and for a missing value, since the
    ''' default passed is Nothing.
    ''' </summary>
    Protected Function Stored(ByVal name As String) As Object
        Return Registry.GetValue("HKEY_CURRENT_USER\" & KeyPath, name, Nothing)
    End Function

    Protected Sub Store(ByVal name As String, ByVal value As String)
        Registry.SetValue("HKEY_CURRENT_USER\" & KeyPath, name, value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Trial.Window IsNot Nothing Then Trial.Window.Dispose()
        CodeAlg.Окно10Окно10.Hide()
        ' Passing False lets the delete pass quietly when the test never created the key.
        Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
    End Sub
End Class
