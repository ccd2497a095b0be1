' Stand-in for the MaterialSkin control library, which the package registry here does not serve.
' Written from the calls that Vocal Remover Pro makes: only those members are here.

Public Enum Primary
    Blue500 = &H2196F3
    Blue300 = &H64B5F6
    Grey900 = &H212121
End Enum

Public Enum Accent
    LightBlue200 = &H40C4FF
End Enum

Public Enum TextShade
    WHITE = &HFFFFFF
End Enum

Public Enum MouseState
    HOVER
End Enum

''' <summary>
''' Colours given as &amp;HRRGGBB. This stand-in paints with the primary colour and the text
''' shade; the dark, light and accent colours are taken but not used.
''' </summary>
Public Class ColorScheme
    Friend ReadOnly PrimaryColor As Color
    Friend ReadOnly TextColor As Color

    Public Sub New(primary As Primary, darkPrimary As Primary, lightPrimary As Primary, accent As Accent, textShade As TextShade)
        PrimaryColor = Color.FromArgb(255, Color.FromArgb(primary))
        TextColor = Color.FromArgb(255, Color.FromArgb(textShade))
    End Sub
End Class

''' <summary>
''' One manager for the whole program: the forms it manages take the theme's back and text
''' colours, and their primary raised buttons the scheme's primary colour and text shade,
''' applied again whenever Theme or ColorScheme is set.
''' </summary>
Public Class MaterialSkinManager
    Public Enum Themes
        LIGHT
    End Enum

    Public Shared ReadOnly Instance As New MaterialSkinManager

    Private ReadOnly forms As New List(Of Controls.MaterialForm)
    Private _theme As Themes = Themes.LIGHT
    Private _colorScheme As New ColorScheme(Primary.Blue500, Primary.Blue300, Primary.Grey900, Accent.LightBlue200, TextShade.WHITE)

    Public Property Theme As Themes
        Get
            Return _theme
        End Get
        Set(value As Themes)
            _theme = value
            ApplyToAll()
        End Set
    End Property

    Public Property ColorScheme As ColorScheme
        Get
            Return _colorScheme
        End Get
        Set(value As ColorScheme)
            _colorScheme = value
            ApplyToAll()
        End Set
    End Property

    Public Sub AddFormToManage(form As Controls.MaterialForm)
        forms.Add(form)
        AddHandler form.Disposed, Sub() forms.Remove(form)
        Apply(form)
    End Sub

    Private Sub ApplyToAll()
        For Each form In forms
            Apply(form)
        Next
    End Sub

    Private Sub Apply(control As Control)
        If TypeOf control Is Controls.MaterialForm Then
            ' The light theme: white background, text black at 87% opacity.
            control.BackColor = Color.White
            control.ForeColor = Color.FromArgb(222, 0, 0, 0)
        ElseIf TypeOf control Is Controls.MaterialRaisedButton AndAlso CType(control, Controls.MaterialRaisedButton).Primary Then
            control.BackColor = _colorScheme.PrimaryColor
            control.ForeColor = _colorScheme.TextColor
        End If
        For Each child As Control In control.Controls
            Apply(child)
        Next
    End Sub
End Class
