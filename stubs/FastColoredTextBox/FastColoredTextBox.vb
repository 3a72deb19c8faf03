' Stand-in for the FastColoredTextBox control, which can't be had here: a read-only text box that
' shows its Text in a monospaced font and honours WordWrap. The settings that frmMain's designer
' makes are kept as set.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace FastColoredTextBoxNS

    Public Enum Language
        HTML
    End Enum

    <Serializable()>
    Public Class ServiceColors
    End Class

    Public Class FastColoredTextBox
        Inherits TextBox
        Implements ISupportInitialize

        Public Sub New()
            Multiline = True
            ' Read-only here, whereas the real FastColoredTextBox lets the user edit its text
            ' unless ReadOnly is set.
            [ReadOnly] = True
            ScrollBars = Windows.Forms.ScrollBars.Both
            WordWrap = False
            BackColor = SystemColors.Window
            MyBase.Font = New Font(FontFamily.GenericMonospace, 9.75!)
        End Sub

        ''' <summary>Always monospaced, at the size given.</summary>
        Public Overrides Property Font As Font
            Get
                Return MyBase.Font
            End Get
            Set(value As Font)
                MyBase.Font = New Font(FontFamily.GenericMonospace, value.Size, value.Style)
            End Set
        End Property

        Public Property AutoCompleteBracketsList As Char()
        Public Property AutoIndentCharsPatterns As String
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property CharHeight As Integer
        Public Property CharWidth As Integer
        Public Property CommentPrefix As String
        Public Property DisabledColor As Color
        Public Property IsReplaceMode As Boolean
        ''' <summary>
        ''' Language is only stored here, while the real control uses it to pick its syntax
        ''' highlighting, so HTML shows as plain text.
        ''' </summary>
        Public Property Language As Language
        Public Property LeftBracket As Char
        Public Property LeftBracket2 As Char
        Public Property LineNumberColor As Color
        Public Property Paddings As Padding
        Public Property RightBracket As Char
        Public Property RightBracket2 As Char
        Public Property SelectionColor As Color
        Public Property ServiceColors As ServiceColors
        Public Property ShowFoldingLines As Boolean
        Public Property Zoom As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
