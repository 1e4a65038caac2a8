' A stand-in for DevExpress, which cannot be had here: the editors, built on plain Windows Forms controls.
Imports DevExpress.XtraEditors.Controls

Namespace XtraEditors
    Public Class XtraForm
        Inherits Form
    End Class

    Public Class XtraMessageBox
        Public Shared Function Show(text As String, Optional caption As String = "",
                                    Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                                    Optional icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Public Class ImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property ImageOptions As New ImageOptions
    End Class

    Public Class MemoEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New RepositoryItem

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Both
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' ReadOnly is copied from Properties only when the handle is created, so later changes
            ' to Properties.ReadOnly do nothing here. DevExpress applies them at once.
            [ReadOnly] = Properties.ReadOnly
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public Property MenuManager As Object
        Public ReadOnly Property Properties As New RepositoryItemProgressBar

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                ' Properties.Maximum reaches the bar only when EditValue is set here. In
                ' DevExpress a change to Properties.Maximum applies at once.
                Maximum = Properties.Maximum
                Me.Value = Math.Min(CInt(value), Maximum)
            End Set
        End Property
    End Class

    ''' <summary>A drop-down list of ImageComboBoxItem: Text is the chosen description, EditValue its value.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBox

        Public Event Closed(sender As Object, e As ClosedEventArgs)
        Public Property MenuManager As Object
        Public ReadOnly Property Properties As New RepositoryItemImageComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Properties.Items = Items
        End Sub

        Public Property EditValue As Object
            Get
                Return If(SelectedItem Is Nothing, Nothing, CType(SelectedItem, ImageComboBoxItem).Value)
            End Get
            Set(value As Object)
                ' A value matching no item gives SelectedIndex -1, so EditValue then reads back
                ' Nothing. DevExpress keeps the value that was set even when no item has it.
                SelectedIndex = Items.Cast(Of ImageComboBoxItem).ToList().FindIndex(Function(i) CStr(i.Value) = CStr(value))
            End Set
        End Property

        ''' <summary>Closes the list; the choice is already in EditValue and Text.</summary>
        Public Sub ClosePopup()
            RaiseEvent Closed(Me, New ClosedEventArgs)
        End Sub

        Protected Overrides Sub OnSelectionChangeCommitted(e As EventArgs)
            MyBase.OnSelectionChangeCommitted(e)
            ClosePopup()
        End Sub
    End Class
End Namespace

Namespace XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum ProgressViewStyle
        Broken
        Solid
    End Enum

    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class

    Public Class ClosedEventArgs
        Inherits EventArgs
    End Class

    Public Class ImageComboBoxItem
        Public Sub New(description As String, value As Object)
            Me.Description = description
            Me.Value = value
        End Sub

        Public Property Description As String
        Public Property Value As Object

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
End Namespace

Namespace XtraEditors.Repository
    ''' <summary>The settings of an editor; most of them only style and are kept as plain values.</summary>
    Public Class RepositoryItem
        Inherits InitializableComponent

        Public Property AllowNullInput As DefaultBoolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property AutoHeight As Boolean
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public Property CellSize As Size
        Public ReadOnly Property DisplayFormat As New Options
        Public Property DropDownRows As Integer
        Public ReadOnly Property EditFormat As New Options
        Public ReadOnly Property LookAndFeel As New Options
        Public ReadOnly Property Mask As New Options
        Public Property Maximum As Integer = 100
        Public Property ProgressViewStyle As ProgressViewStyle
        Public Property [ReadOnly] As Boolean
        Public Property ShowTitle As Boolean
        Public Property [Step] As Integer
        Public Property ValueGrayed As Object
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItem

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItem
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItem

        Public Property Items As ComboBox.ObjectCollection
    End Class
End Namespace
