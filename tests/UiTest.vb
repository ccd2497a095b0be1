Imports System.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that show the program's forms: they run one at a time, and close what they
''' opened. tests.runsettings gives them a licence registry of their own.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    ''' <summary>Shows Form1's default instance, the one the program's start runs.</summary>
    Friend Function ShowForm1() As Vocal_Remover_Pro.Form1
        Dim form = Vocal_Remover_Pro.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

End Class
