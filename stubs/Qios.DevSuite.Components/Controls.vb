' Stand-in for the Qios DevSuite control suite: each control is the matching Windows Forms control,
' with the scheme and settings that the designers set.

Public Class QPanel
    Inherits Panel

    Public ReadOnly Property ColorScheme As New QColorScheme
    Public ReadOnly Property Configuration As New QConfiguration
    Public Property FontScope As QFontScope

    Public Property LocalFont As Font
        Get
            Return Font
        End Get
        Set(ByVal value As Font)
            Font = value
        End Set
    End Property
End Class

''' <summary>
''' A label whose MarkupText is the text it shows.
''' </summary>
Public Class QMarkupLabel
    Inherits Label

    Public ReadOnly Property ColorScheme As New QColorScheme
    Public Property FontScope As QFontScope

    Public Property LocalFont As Font
        Get
            Return Font
        End Get
        Set(ByVal value As Font)
            Font = value
        End Set
    End Property

    Public Property MarkupText As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property
End Class

Public Class QButton
    Inherits Button

    Public ReadOnly Property Appearance As New QAppearance
    Public ReadOnly Property ColorScheme As New QColorScheme
    Public Property FontScope As QFontScope

    Public Property LocalFont As Font
        Get
            Return Font
        End Get
        Set(ByVal value As Font)
            Font = value
        End Set
    End Property
End Class

Public Class QTextBox
    Inherits TextBox

    Public ReadOnly Property Appearance As New QAppearance
    Public ReadOnly Property ColorScheme As New QColorScheme
End Class

Namespace Ribbon

    Public Class QRibbonForm
        Inherits Form

        Public ReadOnly Property Appearance As New QAppearance
        Public ReadOnly Property ColorScheme As New QColorScheme
    End Class

    ''' <summary>
    ''' The caption of a form without a border: it shows its Text and a close button that closes
    ''' the form.
    ''' </summary>
    Public Class QRibbonCaption
        Inherits Label
        Implements ISupportInitialize

        Public ReadOnly Property ColorScheme As New QColorScheme
        Public ReadOnly Property Configuration As New QConfiguration

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
            Dim closeButton As New Button With {.Name = "CloseButton", .Text = "X", .Dock = DockStyle.Right, .Width = 28, .FlatStyle = FlatStyle.Flat}
            AddHandler closeButton.Click, Sub() FindForm().Close()
            Controls.Add(closeButton)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
