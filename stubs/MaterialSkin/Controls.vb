' Stand-in for the MaterialSkin control library, which the package registry here does not serve.
' Plain WinForms controls with the members that Vocal Remover Pro's designer files set.

Namespace Controls

    Public Class MaterialForm
        Inherits Form

        ''' <summary>False gives the form a fixed border that the user cannot drag.</summary>
        Public Property Sizable As Boolean
            Get
                Return FormBorderStyle = FormBorderStyle.Sizable
            End Get
            Set(value As Boolean)
                FormBorderStyle = If(value, FormBorderStyle.Sizable, FormBorderStyle.FixedSingle)
            End Set
        End Property
    End Class

    Public Class MaterialLabel
        Inherits Label
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    Public Class MaterialRaisedButton
        Inherits Button
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        ''' <summary>True paints the button in the colour scheme's primary colour.</summary>
        Public Property Primary As Boolean
    End Class

    Public Class MaterialSingleLineTextField
        Inherits TextBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property Hint As String
    End Class

End Namespace
