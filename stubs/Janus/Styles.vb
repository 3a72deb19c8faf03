' Part of the stand-in for the Janus controls (see GridEX.vb): the GridEX appearance settings,
' which are kept as set, and the enums that the program names.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX

    ''' <summary>
    ''' The enums in this stub list only some of the Janus members; for example, View stops at
    ''' TableView and SelectionMode at SingleSelection, while Janus also defines CardView and
    ''' MultipleSelection, so code that names a missing member will not compile against this stub.
    ''' </summary>
    Public Enum AlphaMode
        [Default]
        GlassPaneOver
    End Enum
    Public Enum Appearance
        Flat
        FlatBorderless
        Gel
        Normal
    End Enum
    Public Enum BackgroundGradientMode
        None
        ForwardDiagonal
    End Enum
    Public Enum BackgroundImageDrawMode
        Tile
        Stretch
    End Enum
    Public Enum BorderStyle
        FixedSingle
    End Enum
    Public Enum BoundMode
        Bound
    End Enum
    Public Enum ButtonAppearance
        Regular
    End Enum
    Public Enum CardViewGridlines
        FieldsOnly
    End Enum
    Public Enum CellSelectionMode
        Normal
    End Enum
    Public Enum CellToolTip
        InvalidValue
    End Enum
    Public Enum ColumnAutoSizeMode
        None
    End Enum
    Public Enum ColumnSetNavigation
        VisibleColumns
    End Enum
    Public Enum EditMode
        InPlace
    End Enum
    Public Enum EnterKeyBehavior
        MoveToNextCell
    End Enum
    Public Enum ExpandBoxStyle
        Plus
        Windows
    End Enum
    Public Enum FilterRowButtonStyle
        SortOptionsAndConditions
    End Enum
    Public Enum FilterRowUpdateMode
        WhenValueChanges
    End Enum
    Public Enum FocusCellDisplayMode
        FocusBorder
    End Enum
    Public Enum FocusStyle
        Solid
    End Enum
    Public Enum GridEXOwnerDrawnArea
        None
    End Enum
    Public Enum GridLineStyle
        Solid
    End Enum
    Public Enum GridLines
        Both
    End Enum
    Public Enum GroupRowVisualStyle
        Standard
    End Enum
    Public Enum GroupTotals
        Decide
    End Enum
    Public Enum HideSelection
        Highlight
    End Enum
    Public Enum ImageHorizontalAlignment
        Empty
    End Enum
    Public Enum ImageVerticalAlignment
        Empty
    End Enum
    Public Enum IncrementalSearchMode
        DropDownList
    End Enum
    Public Enum InvalidValueAction
        UseTypeDefaultValue
    End Enum
    Public Enum NewRowEnterKeyBehavior
        EditItem
    End Enum
    Public Enum NewRowPosition
        BottomRow
    End Enum
    Public Enum OfficeColorScheme
        DarkGray
    End Enum
    Public Enum OfficeScrollBarStyle
        IncludeColumnHeaders
    End Enum
    Public Enum RowCheckStateBehavior
        CurrentRowOnly
    End Enum
    Public Enum RowHeaderContent
        RowPosition
    End Enum
    Public Enum ScrollBars
        Automatic
    End Enum
    Public Enum SelectionMode
        SingleSelection
    End Enum
    Public Enum TabKeyBehavior
        NextControl
    End Enum
    Public Enum ThemedArea
        None
    End Enum
    Public Enum TotalRowPosition
        BottomFixed
    End Enum
    Public Enum TriState
        [Default]
        [False]
        [True]
    End Enum
    Public Enum UpdateMode
        Cell
    End Enum
    Public Enum View
        TableView
    End Enum
    Public Enum VisualStyle
        Standard
        Office2007
        Office2010
    End Enum
    Public Enum WashMode
        Dark
    End Enum

    Public Class GridEXFormatStyle
        Public Property Alpha As Integer
        Public Property Appearance As Appearance
        Public Property BackColor As Color
        Public Property BackColorAlphaMode As AlphaMode
        Public Property BackColorGradient As Color
        Public Property BackgroundGradientMode As BackgroundGradientMode
        Public Property BackgroundImage As Image
        Public Property BackgroundImageDrawMode As BackgroundImageDrawMode
        Public Property Blend As Single
        Public Property BlendGradient As Single
        Public Property Font As Font
        Public Property FontBold As TriState
        Public Property FontItalic As TriState
        Public Property FontName As String
        Public Property FontSize As Single
        Public Property FontStrikeout As TriState
        Public Property FontUnderline As TriState
        Public Property ForeColor As Color
        Public Property ForeColorAlphaMode As AlphaMode
        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
        Public Property ImageVerticalAlignment As ImageVerticalAlignment
        Public Property Key As String
        Public Property LineAlignment As TextAlignment
        Public Property TextAlignment As TextAlignment
    End Class

    Public Class GridEXControlStyle
        Public Property ButtonAppearance As ButtonAppearance
        Public Property ControlColor As Color
        Public Property ControlTextColor As Color
        Public Property HoverBaseColor As Color
        Public Property HoverBlend As Single
        Public Property HoverBlendColor As Color
        Public Property HoverSelectedBlend As Single
        Public Property ScrollBarColor As Color
        Public Property WindowColor As Color
        Public Property WindowTextColor As Color
    End Class

    Public Class GridEXVisualStyleAreas
        Public Property CardsStyle As VisualStyle
        Public Property CheckBoxStyle As VisualStyle
        Public Property ControlBorderStyle As VisualStyle
        Public Property EditControlsStyle As VisualStyle
        Public Property GroupByBoxStyle As VisualStyle
        Public Property GroupRowsStyle As VisualStyle
        Public Property HeadersStyle As VisualStyle
        Public Property ScrollBarsStyle As VisualStyle
        Public Property TreeGliphsStyle As VisualStyle
    End Class

    Public Class GridEXWatermarkImage
        Public Property Alpha As Integer
        Public Property Image As Image
        Public Property ImageAlign As ContentAlignment
        Public Property MaskColor As Color
        Public Property Size As Size
        Public Property WashColor As Color
        Public Property WashMode As WashMode
    End Class

    ''' <summary>The GridEX settings that only set its look: kept as set.</summary>
    Partial Public Class GridEX
        ''' <summary>
        ''' These are plain auto-properties, so setting one here has no side effect. Setting the
        ''' same property on the Janus control updates how the grid looks and behaves.
        ''' </summary>
        Public Property AcceptsEscape As Boolean
        Public Property AllowAddNew As InheritableBoolean
        Public Property AllowCardSizing As Boolean
        Public Property AllowChildTableGroups As Boolean
        Public Property AllowColumnDrag As Boolean
        Public Property AllowDelete As InheritableBoolean
        Public Property AllowEdit As InheritableBoolean
        Public Property AllowRemoveColumns As InheritableBoolean
        Public Property AlternatingColors As Boolean
        Public ReadOnly Property AlternatingRowFormatStyle As New GridEXFormatStyle
        Public Property AutoEdit As Boolean
        Public Property AutomaticSort As Boolean
        Public Property BackgroundImageDrawMode As BackgroundImageDrawMode
        Public Property BlendColor As Color
        Public Shadows Property BorderStyle As BorderStyle
        Public Property BoundMode As BoundMode
        Public ReadOnly Property CardCaptionFormatStyle As New GridEXFormatStyle
        Public Property CardCaptionPrefix As String
        Public ReadOnly Property CardColumnHeaderFormatStyle As New GridEXFormatStyle
        Public Property CardHeaders As Boolean
        Public Property CardInnerSpacing As Integer
        Public Property CardViewGridlines As CardViewGridlines
        Public Property CardWidth As Integer
        Public Property CellSelectionMode As CellSelectionMode
        Public Property CellToolTip As CellToolTip
        Public Property CellToolTipText As String
        Public Property CenterSingleCard As Boolean
        Public Property ColorScheme As String
        Public Property ColumnAutoResize As Boolean
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property ColumnHeaders As InheritableBoolean
        Public Property ColumnSetHeaders As InheritableBoolean
        Public Property ColumnSetNavigation As ColumnSetNavigation
        Public Property ContinuousScroll As Boolean
        Public ReadOnly Property ControlStyle As New GridEXControlStyle
        Public Property DefaultAlphaLevel As Integer
        Public Property DefaultAlphaMode As AlphaMode
        Public Property DefaultBackColorAlphaMode As AlphaMode
        Public Property DefaultBlend As Single
        Public Property DefaultForeColorAlphaMode As AlphaMode
        Public Property DelayEditionOnClick As Boolean
        Public Property DynamicFiltering As Boolean
        Public Property EditMode As EditMode
        Public ReadOnly Property EditorsControlStyle As New GridEXControlStyle
        Public Property EmptyGridInfoAlignment As ContentAlignment
        Public Property EmptyRows As Boolean
        Public Property EnterKeyBehavior As EnterKeyBehavior
        Public Property ErrorImageIndex As Integer
        Public Property ErrorImageKey As String
        Public Property EventErrorHandling As Boolean
        Public Property ExpandableCards As Boolean
        Public Property ExpandableGroups As InheritableBoolean
        Public Property FilterRowButtonStyle As FilterRowButtonStyle
        Public ReadOnly Property FilterRowFormatStyle As New GridEXFormatStyle
        Public Property FilterRowUpdateDelay As Integer
        Public Property FilterRowUpdateMode As FilterRowUpdateMode
        Public Property FlatBorderColor As Color
        Public Property FlatBorderInHeaders As Boolean
        Public Property FocusCellDisplayMode As FocusCellDisplayMode
        Public ReadOnly Property FocusCellFormatStyle As New GridEXFormatStyle
        Public Property FocusStyle As FocusStyle
        Public Property FrozenColumns As Integer
        Public Property GridLineColor As Color
        Public Property GridLines As GridLines
        Public Property GridLineStyle As GridLineStyle
        Public ReadOnly Property GroupByBoxFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property GroupByBoxInfoFormatStyle As New GridEXFormatStyle
        Public Property GroupExpandBoxStyle As ExpandBoxStyle
        Public Property GroupIndent As Integer
        Public ReadOnly Property GroupRowFormatStyle As New GridEXFormatStyle
        Public Property GroupRowVisualStyle As GroupRowVisualStyle
        Public ReadOnly Property GroupTotalRowFormatStyle As New GridEXFormatStyle
        Public Property GroupTotals As GroupTotals
        Public Property HasEditorsControlStyle As Boolean
        Public ReadOnly Property HeaderFormatStyle As New GridEXFormatStyle
        Public Property HideColumnsWhenGrouped As InheritableBoolean
        Public Property HideSelection As HideSelection
        Public Property Hierarchical As Boolean
        Public Property HierarchicalExpandBoxStyle As ExpandBoxStyle
        Public Property ImageList As ImageList
        Public Property IncrementalSearchMode As IncrementalSearchMode
        Public Property Indent As Integer
        Public Property InvalidValueAction As InvalidValueAction
        Public Property KeepRowSettings As Boolean
        Public ReadOnly Property LinkFormatStyle As New GridEXFormatStyle
        Public Property NewRowEnterKeyBehavior As NewRowEnterKeyBehavior
        Public ReadOnly Property NewRowFormatStyle As New GridEXFormatStyle
        Public Property NewRowPosition As NewRowPosition
        Public Property OfficeColorScheme As OfficeColorScheme
        Public Property OfficeCustomColor As Color
        Public Property OfficeScrollBarStyle As OfficeScrollBarStyle
        Public Property OwnerDrawnAreas As GridEXOwnerDrawnArea
        Public ReadOnly Property PreviewRowFormatStyle As New GridEXFormatStyle
        Public Property RecordNavigator As Boolean
        Public Property RepeatHeaders As InheritableBoolean
        Public Property RowCheckStateBehavior As RowCheckStateBehavior
        Public ReadOnly Property RowFormatStyle As New GridEXFormatStyle
        Public Property RowHeaderContent As RowHeaderContent
        Public ReadOnly Property RowHeaderFormatStyle As New GridEXFormatStyle
        Public Property RowHeaders As InheritableBoolean
        Public ReadOnly Property RowWithErrorsFormatStyle As New GridEXFormatStyle
        Public Property SaveSettings As Boolean
        Public Property ScrollBars As ScrollBars
        Public Property ScrollBarWidth As Integer
        Public Property SearchColumn As GridEXColumn
        Public ReadOnly Property SelectedFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property SelectedInactiveFormatStyle As New GridEXFormatStyle
        Public Property SelectionMode As SelectionMode
        Public Property SelectOnExpand As Boolean
        Public Property SettingsKey As String
        Public Property ShowEmptyFields As Boolean
        Public Property ShowErrors As Boolean
        Public Property TabKeyBehavior As TabKeyBehavior
        Public ReadOnly Property TableHeaderFormatStyle As New GridEXFormatStyle
        Public Property TableHeaders As InheritableBoolean
        Public Property TableSpacing As Integer
        Public Property TableViewHorizontalScrollIncrement As Integer
        Public Property ThemedAreas As ThemedArea
        Public ReadOnly Property TotalRowFormatStyle As New GridEXFormatStyle
        Public Property TotalRowPosition As TotalRowPosition
        Public Property TreeCollapseGlyph As Image
        Public Property TreeExpandGlyph As Image
        Public Property TreeLineColor As Color
        Public Property TreeLines As Boolean
        Public Property UpdateMode As UpdateMode
        Public Property UpdateOnLeave As Boolean
        Public Shadows Property UseCompatibleTextRendering As Boolean
        Public Property UseGroupRowSelector As Boolean
        Public Property View As View
        Public Property VisualStyle As VisualStyle
        Public ReadOnly Property VisualStyleAreas As New GridEXVisualStyleAreas
        ''' <summary>
        ''' This property is typed Object in this stub, so it accepts any value; in Janus it takes a
        ''' VisualStyleManager.
        ''' </summary>
        Public Property VisualStyleManager As Object
        Public ReadOnly Property WatermarkImage As New GridEXWatermarkImage
        Public Property DataMember As String
    End Class
End Namespace
