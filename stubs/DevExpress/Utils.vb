' A stand-in for DevExpress, which cannot be had here: the settings that only style, kept as plain values.
Namespace Utils
    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    ''' <summary>
    ''' DevExpress's FormatType also has Numeric and Custom; this enum offers only None and
    ''' DateTime.
    ''' </summary>
    Public Enum FormatType
        None
        DateTime
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    ''' <summary>A component that the designer initialises between BeginInit and EndInit.</summary>
    Public Class InitializableComponent
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Holds every Options*, TextOptions, DisplayFormat, Mask and LookAndFeel setting. Only AllowEdit
    ''' changes what the stand-in does.
    ''' </summary>
    Public Class Options
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean
        Public Property AllowColumnMoving As Boolean
        Public Property AllowGroup As Boolean
        Public Property AllowPartialRedrawOnScrolling As Boolean
        Public Property AllowQuickCustomization As Boolean
        Public Property AllowQuickHideColumns As Boolean
        Public Property AutoPopulateColumns As Boolean
        Public Property DrawBorder As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property EditMask As String
        Public Property FormatString As String
        Public Property FormatType As FormatType
        Public Property HAlignment As HorzAlignment
        Public Property ImmediateUpdateRowPosition As Boolean
        Public Property KeepFocusedRowOnUpdate As Boolean
        Public Property ShowDetailButtons As Boolean
        Public Property ShowGroupExpandCollapseButtons As Boolean
        Public Property ShowGroupPanel As Boolean
        Public Property ShowIndicator As Boolean
        Public Property SkinName As String
        Public Property Style As LookAndFeel.LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New Options
        Public ReadOnly Property TextOptions As New Options
    End Class
End Namespace

Namespace LookAndFeel
    ''' <summary>
    ''' DevExpress's LookAndFeelStyle also has Style3D, UltraFlat and Skin; only Flat and Office2003
    ''' exist here.
    ''' </summary>
    Public Enum LookAndFeelStyle
        Flat
        Office2003
    End Enum
End Namespace
