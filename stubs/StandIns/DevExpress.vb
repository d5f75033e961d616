' Stand-in for the DevExpress WinForms controls (XtraEditors, XtraLayout, LookAndFeel, Utils), which
' can't be had here: plain Windows Forms controls with the members the add-in's forms use.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        ''' <summary>
        ''' The skin name is kept but no skin is applied, unlike DevExpress.
        ''' </summary>
        Public Property SkinName As String
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property EnableBonusSkins As Boolean
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
    End Class

    ''' <summary>An editor's settings; BeginInit and EndInit as the designers call them.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Property Caption As String
        Public ReadOnly Property Items As New Controls.RadioGroupItemCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Event Initialized As EventHandler

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RaiseEvent Initialized(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New RepositoryItem
        ''' <summary>
        ''' The style controller is kept but its appearance is never applied, unlike DevExpress.
        ''' </summary>
        Public Property StyleController As Object

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property Appearance As New Utils.AppearanceObject
        Public Property StyleController As Object
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public ReadOnly Property Properties As New RepositoryItem
        Public Property StyleController As Object

        Public Sub New()
            ' The caption becomes the check box's text only when Properties.EndInit runs, unlike
            ' DevExpress, whose CheckEdit shows a caption set at any time.
            AddHandler Properties.Initialized, Sub() Text = Properties.Caption
        End Sub
    End Class

    ''' <summary>A choice of items shown as radio buttons; EditValue is the chosen item's value.</summary>
    Public Class RadioGroup
        Inherits Panel

        Public ReadOnly Property Properties As New RepositoryItem
        Public Property StyleController As Object
        Public Event SelectedIndexChanged As EventHandler
        Private ReadOnly buttons As New List(Of RadioButton)

        Public Sub New()
            AddHandler Properties.Initialized, AddressOf ShowItems
        End Sub

        ''' <summary>
        ''' Buttons are made only when Properties.EndInit runs, from the items present then, each 22
        ''' pixels below the last; DevExpress's RadioGroup shows items added at any time.
        ''' </summary>
        Private Sub ShowItems(ByVal sender As Object, ByVal e As EventArgs)
            For Each item In Properties.Items
                Dim button As New RadioButton With {.Text = item.Description, .Tag = item.Value, .AutoSize = True, .Location = New Point(4, 4 + 22 * buttons.Count)}
                AddHandler button.CheckedChanged, Sub(s, a) If CType(s, RadioButton).Checked Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                buttons.Add(button)
                Controls.Add(button)
            Next
        End Sub

        Public Property EditValue As Object
            Get
                Dim chosen = buttons.Find(Function(b) b.Checked)
                Return If(chosen Is Nothing, Nothing, chosen.Tag)
            End Get
            Set(value As Object)
                Dim chosen = buttons.Find(Function(b) Equals(b.Tag, value))
                If chosen IsNot Nothing Then chosen.Checked = True
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItem
        Public ReadOnly Property Value As Object
        Public ReadOnly Property Description As String

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    Public Class RadioGroupItemCollection
        Inherits List(Of RadioGroupItem)
    End Class
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Class BaseLayoutItem
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Text As String
        Public Property TextVisible As Boolean = True
        Public Property Location As Point
        Public Property Size As Size
        Public ReadOnly Property AppearanceItemCaption As New Utils.AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
        Public ReadOnly Property AppearanceGroup As New Utils.AppearanceObject
        Public Property GroupBordersVisible As Boolean
        Public Property EnableIndentsWithoutBorders As Utils.DefaultBoolean
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextLocation As Utils.Locations
        Public Property TextSize As Size
    End Class

    ''' <summary>Holds the controls; at EndInit each item's text is shown as its control's caption.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Public Property Root As LayoutControlGroup

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' This only adds caption labels above or to the left of each control, placed by TextSize,
        ''' and moves or sizes no control, unlike DevExpress's LayoutControl, which lays the
        ''' controls out from its items.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item In Root.Items.OfType(Of LayoutControlItem)().Where(Function(i) i.Control IsNot Nothing AndAlso i.TextVisible)
                Dim caption As New Label With {.Text = item.Text, .AutoSize = True, .Font = item.AppearanceItemCaption.Font}
                caption.Location = If(item.TextLocation = Utils.Locations.Top,
                    New Point(item.Control.Left, item.Control.Top - item.TextSize.Height - 4),
                    New Point(item.Control.Left - item.TextSize.Width - 4, item.Control.Top))
                Controls.Add(caption)
            Next
        End Sub
    End Class
End Namespace
