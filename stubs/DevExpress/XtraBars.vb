' A stand-in for DevExpress, which cannot be had here: the bars, laid out as Windows Forms tool strips.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace XtraBars
    Public Enum BarDockStyle
        None
        Top
        Bottom
    End Enum

    Public Enum BarCanDockStyle
        Bottom = 8
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarButtonStyle
        [Default]
        DropDown
    End Enum

    Public Enum BarLinkUserDefines
        PaintStyle
    End Enum

    Public Enum BarItemPaintStyle
        CaptionGlyph
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Puts the bars on the form's dock controls once the designer has set them up.</summary>
    Public Class BarManager
        Inherits InitializableComponent

        ''' <summary>
        ''' The container is ignored here. In DevExpress the BarManager adds itself to it, so it is
        ''' disposed with the form's components.
        ''' </summary>
        Public Sub New(container As IContainer)
        End Sub

        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Form As Control
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property MaxItemId As Integer
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public Property StatusBar As Bar

        ''' <summary>
        ''' Each bar becomes a plain strip docked at the top of its dock control, built once at
        ''' EndInit. Items added or made visible later never appear, unlike DevExpress, which keeps
        ''' bars live and lays them out itself.
        ''' </summary>
        Public Overrides Sub EndInit()
            For Each b In Bars
                Dim strip As ToolStrip = If(b Is StatusBar, New StatusStrip(), New ToolStrip())
                strip.Dock = DockStyle.Top
                For Each link In b.LinksPersistInfo.Where(Function(l) l.Item.Visibility <> BarItemVisibility.Never)
                    link.Item.AddTo(strip.Items)
                Next
                DockControls.First(Function(d) d.Dock = CType(b.DockStyle, DockStyle)).Controls.Add(strip)
            Next
        End Sub
    End Class

    Public Class BarDockControl
        Inherits Panel

        Public Property Manager As BarManager
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property CanDockStyle As BarCanDockStyle
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New Options
        Public Property Text As String
    End Class

    ''' <summary>One link of a bar or menu; of the designer's arguments only the item counts.</summary>
    Public Class LinkPersistInfo
        Public ReadOnly Item As BarItem

        Public Sub New(ParamArray args() As Object)
            Item = args.OfType(Of BarItem)().First()
        End Sub
    End Class

    Public Class BarItem
        Inherits InitializableComponent

        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)
        Public Property Caption As String
        Public Property Id As Integer
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property Size As Size
        Public Property Visibility As BarItemVisibility

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs)
        End Sub

        Friend Overridable Sub AddTo(items As ToolStripItemCollection)
            Dim button As New ToolStripButton(Caption, If(ImageOptions.LargeImage, ImageOptions.Image)) With {
                .TextImageRelation = TextImageRelation.ImageAboveText}
            AddHandler button.Click, Sub() Click(button)
            items.Add(button)
        End Sub

        Friend Overridable Sub Click(button As ToolStripItem)
            PerformClick()
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Public Property ActAsDropDown As Boolean
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupControlContainer

        Friend Overrides Sub Click(button As ToolStripItem)
            If DropDownControl Is Nothing Then
                PerformClick()
            Else
                DropDownControl.ShowPopup(button.Owner.PointToScreen(New Point(button.Bounds.Left, button.Bounds.Bottom)))
            End If
        End Sub
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    ''' <summary>A date-time editor on the bar, shown with the DisplayFormat of its Edit.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Private ReadOnly _picker As New DateTimePicker With {.Format = DateTimePickerFormat.Custom}
        Public Property Edit As RepositoryItem
        Public Property EditWidth As Integer

        ''' <summary>
        ''' Only a Date fits, since the value lives in a DateTimePicker. DevExpress's
        ''' BarEditItem.EditValue holds any object, null included.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return _picker.Value
            End Get
            Set(value As Object)
                _picker.Value = value
            End Set
        End Property

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            _picker.CustomFormat = Edit.DisplayFormat.FormatString
            _picker.Width = EditWidth
            items.Add(New ToolStripLabel(Caption))
            items.Add(New ToolStripControlHost(_picker))
        End Sub
    End Class

    ''' <summary>A panel on the form that the popup shows under its button and HidePopup hides.</summary>
    Public Class PopupControlContainer
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        End Sub

        ''' <summary>
        ''' Kept as a plain value only. The panel always draws FixedSingle, whereas DevExpress draws
        ''' the border this property names.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Public Property Manager As BarManager

        Public Sub ShowPopup(screenPoint As Point)
            Location = Parent.PointToClient(screenPoint)
            BringToFront()
            Show()
        End Sub

        Public Sub HidePopup()
            Hide()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Shows its item links as a context menu; clicking one raises that item's ItemClick.</summary>
    Public Class PopupMenu
        Inherits InitializableComponent

        Public Sub New(container As IContainer)
        End Sub

        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public Property Manager As BarManager

        Public Sub ShowPopup(screenPoint As Point)
            Dim menu As New ContextMenuStrip()
            For Each link In LinksPersistInfo
                menu.Items.Add(link.Item.Caption, link.Item.ImageOptions.Image, Sub() link.Item.PerformClick())
            Next
            menu.Show(screenPoint)
        End Sub
    End Class
End Namespace
