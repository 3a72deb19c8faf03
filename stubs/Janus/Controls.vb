' Part of the stand-in for the Janus controls (see GridEX.vb): UITab pages, UIButton, UIGroupBox,
' CalendarCombo and EditBox, on the Windows Forms controls. Looks are kept as set.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace Janus.Windows.UI
    Public Enum OfficeColorScheme
        Black
        Custom
    End Enum
    Public Enum AlphaMode
        UseAlpha
    End Enum
    Public Enum BackgroundGradientMode
        Vertical
    End Enum
    Public Enum VisualStyle
        Office2007
        Office2010
    End Enum

    Public Class FormatStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BackColorAlphaMode As AlphaMode
        Public Property BackgroundGradientMode As BackgroundGradientMode
    End Class

    Public Class StateStyles
        Public ReadOnly Property FormatStyle As New FormatStyle
        Public ReadOnly Property HotFormatStyle As New FormatStyle
        Public ReadOnly Property PressedFormatStyle As New FormatStyle
        Public ReadOnly Property SelectedFormatStyle As New FormatStyle
    End Class
End Namespace

Namespace Janus.Windows.UI.Tab
    Public Enum TabVisualStyle
        Office2010
    End Enum

    Public Class UITab
        Inherits TabControl
        Implements ISupportInitialize

        Public Property FirstTabOffset As Integer
        Public Property OfficeColorScheme As OfficeColorScheme
        Public Property OfficeCustomColor As Color
        Public ReadOnly Property PanelFormatStyle As New FormatStyle
        Public Property ShowFocusRectangle As Boolean
        Public ReadOnly Property TabsStateStyles As New StateStyles
        Public ReadOnly Property TabStripFormatStyle As New FormatStyle
        Public Property UseThemes As Boolean
        Public Property VisualStyle As TabVisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UITabPage
        Inherits TabPage

        Public Property Icon As Icon
        Public Property Key As String

        ''' <summary>Setting it to True shows this page.</summary>
        Public Property Selected As Boolean
            Get
                Return Parent IsNot Nothing AndAlso CType(Parent, TabControl).SelectedTab Is Me
            End Get
            Set(value As Boolean)
                If value AndAlso Parent IsNot Nothing Then CType(Parent, TabControl).SelectedTab = Me
            End Set
        End Property
    End Class
End Namespace

Namespace Janus.Windows.EditControls
    Public Enum ButtonStyle
        AlertArea
    End Enum
    Public Enum ImageHorizontalAlignment
        Near
    End Enum
    Public Enum ImageVerticalAlignment
        Near
    End Enum
    Public Enum TextAlignment
        Far
    End Enum

    ''' <summary>A button that shows its icon above its text.</summary>
    Public Class UIButton
        Inherits Button

        Private iconValue As Icon

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageAboveText
            ImageAlign = ContentAlignment.TopCenter
            TextAlign = ContentAlignment.BottomCenter
        End Sub

        Public Property Icon As Icon
            Get
                Return iconValue
            End Get
            Set(value As Icon)
                iconValue = value
                Image = If(value Is Nothing, Nothing, New Bitmap(value.ToBitmap(), ImageSize))
            End Set
        End Property

        Public Property ButtonStyle As ButtonStyle
        Public Property FlatBorderColor As Color
        Public Property HighlightActiveButton As Boolean
        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
        Public Property ImageSize As New Size(32, 32)
        Public Property ImageVerticalAlignment As ImageVerticalAlignment
        Public Property OfficeColorScheme As UI.OfficeColorScheme
        Public Property OfficeCustomColor As Color
        Public Property ShowFocusRectangle As Boolean
        Public ReadOnly Property StateStyles As New UI.StateStyles
        Public Property TextHorizontalAlignment As TextAlignment
        Public Property TextVerticalAlignment As TextAlignment
        Public Property UseThemes As Boolean
        Public Property VisualStyle As UI.VisualStyle
    End Class

    Public Class UIGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property BorderColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Janus.Windows.GridEX.EditControls
    Public Enum EditButtonStyle
        Image
    End Enum

    ''' <summary>A text box; with ButtonStyle Image it shows an image button that raises ButtonClick.</summary>
    Public Class EditBox
        Inherits TextBox

        Public Event ButtonClick As EventHandler
        Private ReadOnly button As New Button With {.Dock = DockStyle.Right, .Width = 22, .Visible = False, .Cursor = Cursors.Default}
        Private styleValue As EditButtonStyle

        Public Sub New()
            Controls.Add(button)
            AddHandler button.Click, Sub(s, e) RaiseEvent ButtonClick(Me, EventArgs.Empty)
        End Sub

        Public Property ButtonImage As Image
            Get
                Return button.Image
            End Get
            Set(value As Image)
                button.Image = value
            End Set
        End Property

        ''' <summary>
        ''' Only stored here, so the button image keeps its own size, whereas Janus EditBox draws
        ''' its button image at ButtonImageSize.
        ''' </summary>
        Public Property ButtonImageSize As Size

        Public Property ButtonStyle As EditButtonStyle
            Get
                Return styleValue
            End Get
            Set(value As EditButtonStyle)
                styleValue = value
                button.Visible = value = EditButtonStyle.Image
            End Set
        End Property
    End Class
End Namespace

Namespace Janus.Windows.CalendarCombo
    Public Enum DateFormat
        Custom
    End Enum
    Public Enum VisualStyle
        Office2003
    End Enum

    Public Class DropDownCalendar
        Public Property VisualStyle As VisualStyle
    End Class

    ''' <summary>
    ''' A date box. Text is the date in CustomFormat, or "" when empty; it takes dd-MM-yyyy and
    ''' dd/MM/yyyy texts, with or without a time.
    ''' </summary>
    Public Class CalendarCombo
        Inherits DateTimePicker

        Private formatValue As String = "dd-MM-yyyy"
        Private isEmpty As Boolean

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            MyBase.CustomFormat = formatValue
        End Sub

        Public Shadows Property CustomFormat As String
            Get
                Return formatValue
            End Get
            Set(value As String)
                formatValue = value
                If Not isEmpty Then MyBase.CustomFormat = value
            End Set
        End Property

        Public Property DateFormat As DateFormat
        Public ReadOnly Property DropDownCalendar As New DropDownCalendar
        Public Property TodayButtonText As String
        Public Property VisualStyle As VisualStyle

        Public Overrides Property Text As String
            Get
                Return If(isEmpty, "", Value.ToString(formatValue, CultureInfo.InvariantCulture))
            End Get
            Set(value As String)
                isEmpty = String.IsNullOrEmpty(value)
                If Not isEmpty Then Me.Value = Date.ParseExact(value.Trim(), {"dd-MM-yyyy", "dd/MM/yyyy", "dd-MM-yyyy HH:mm:ss", "dd/MM/yyyy HH:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None).Date
                MyBase.CustomFormat = If(isEmpty, " ", formatValue)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If isEmpty Then
                isEmpty = False
                MyBase.CustomFormat = formatValue
            End If
            MyBase.OnValueChanged(e)
        End Sub
    End Class
End Namespace
