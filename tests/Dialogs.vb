Imports System.Linq
Imports System.Reflection

''' <summary>Answers the modal dialogs that the forms open, as a user would.</summary>
Public Module Dialogs

    ''' <summary>
    ''' Runs act while a timer on this thread hands each modal dialog that opens to reply. Returns
    ''' what the dialogs showed: each one's title, and a message box's text after a colon.
    ''' </summary>
    Public Function Answer(act As Action, reply As Action(Of Form)) As List(Of String)
        Dim shown As New List(Of String)
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not answered.Contains(f)).ToList()
                                       answered.Add(dialog)
                                       ' Mono's message box draws its text from this field.
                                       Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       shown.Add(dialog.Text & If(message Is Nothing, "", ": " & message.GetValue(dialog)))
                                       reply(dialog)
                                   Next
                               End Sub
        timer.Start()
        act()
        timer.Dispose()
        Return shown
    End Function

    ''' <summary>Types path into an open or save dialog's file name box and accepts it.</summary>
    Public Sub ChooseFile(dialog As Form, path As String)
        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

End Module
