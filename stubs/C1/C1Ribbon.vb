' Stand-in for the ComponentOne ribbon library (C1.Win.C1Ribbon). This is a small stand-in written
' from the program's own calls; it is not the vendor's code. The ribbon is drawn with plain WinForms
' parts: a tab control whose pages hold the groups, each group a captioned box around a tool strip
' with its items, a quick access strip above the tabs and a status strip at the bottom. Images,
' tooltips and visual styles are accepted and not shown.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Global.C1.Win.C1Ribbon

    Public Enum VisualStyle
        Office2007Blue
        Office2007Black
        Office2007Silver
        Black
    End Enum

    Public Enum TextImageRelation
        ImageAboveText
        Overlay
        Overflow
    End Enum

    ''' <summary>Base class of every window: a plain Form with the style settings the designers set.</summary>
    Public Class C1RibbonForm
        Inherits Form

        Public Property BackgroundColor As Color
        Public Property VisualStyleHolder As VisualStyle
    End Class

    ''' <summary>
    ''' The ribbon bar. It docks at the top of the form (the designers place the content below 140 pixels)
    ''' and shows one page per tab; the quick access strip sits above the tabs.
    ''' </summary>
    Public Class C1Ribbon
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly TabPages As New TabControl With {.Dock = DockStyle.Fill}
        Private oQat As RibbonQat
        Friend Initializing As Boolean

        Public Sub New()
            Dock = DockStyle.Top
            Height = 140
            Controls.Add(TabPages)
        End Sub

        Public ReadOnly Property Tabs As TabControl.TabPageCollection
            Get
                Return TabPages.TabPages
            End Get
        End Property

        Public Property ApplicationMenuHolder As RibbonApplicationMenu
        Public Property ConfigToolBarHolder As RibbonConfigToolBar

        Public Property QatHolder As RibbonQat
            Get
                Return oQat
            End Get
            Set(ByVal value As RibbonQat)
                If oQat IsNot Nothing Then Controls.Remove(oQat.Bar)
                oQat = value
                If oQat IsNot Nothing Then Controls.Add(oQat.Bar)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
        End Sub
    End Class

    ''' <summary>The status bar: a status strip docked at the bottom; the left pane items are its items.</summary>
    Public Class C1StatusBar
        Inherits StatusStrip
        Implements ISupportInitialize

        Public Sub New()
            Font = Control.DefaultFont
        End Sub

        Public ReadOnly Property LeftPaneItems As ToolStripItemCollection
            Get
                Return Items
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonApplicationMenu
        Public Property Name As String
        Public Property ID As String
        Public Property SmallImage As Image
    End Class

    Public Class RibbonConfigToolBar
        Public Property Name As String
        Public Property ID As String
    End Class

    ''' <summary>
    ''' Quick access toolbar. ItemLinks holds links to buttons that stay in their groups: each link is a
    ''' separate strip button that follows the button's Enabled state and clicks it.
    ''' </summary>
    Public Class RibbonQat
        Public Property Name As String
        Public Property ID As String
        Public ReadOnly ItemLinks As New LinkCollection(Me)
        Friend ReadOnly Bar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .Visible = False, .Font = Control.DefaultFont}

        Public Class LinkCollection
            Inherits Collection(Of RibbonButton)

            Private ReadOnly Qat As RibbonQat

            Friend Sub New(ByVal qat As RibbonQat)
                Me.Qat = qat
            End Sub

            Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonButton)
                MyBase.InsertItem(index, item)
                Dim link As New ToolStripButton(item.Text, Nothing, Sub(s, e) item.PerformClick())
                link.Enabled = item.Enabled
                AddHandler item.EnabledChanged, Sub(s, e) link.Enabled = item.Enabled
                AddHandler item.TextChanged, Sub(s, e) link.Text = item.Text
                Qat.Bar.Items.Insert(index, link)
                Qat.Bar.Visible = True
            End Sub
        End Class
    End Class

    ''' <summary>A ribbon tab: a tab page whose groups stand side by side.</summary>
    Public Class RibbonTab
        Inherits TabPage

        Private ReadOnly GroupPanel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}

        Public Sub New()
            Controls.Add(GroupPanel)
        End Sub

        Public Property ID As String

        Public ReadOnly Property Groups As Control.ControlCollection
            Get
                Return GroupPanel.Controls
            End Get
        End Property
    End Class

    ''' <summary>A ribbon group: a box captioned with its Text around a tool strip holding its items.</summary>
    Public Class RibbonGroup
        Inherits GroupBox

        Private ReadOnly Bar As New ToolStrip With {.Dock = DockStyle.None, .AutoSize = True, .GripStyle = ToolStripGripStyle.Hidden, .Location = New Point(3, 16), .Font = Control.DefaultFont}

        Public Sub New()
            Controls.Add(Bar)
            Height = 64
            AddHandler Bar.SizeChanged, Sub(s, e) Width = Bar.Width + 6
        End Sub

        Public Property ID As String

        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return Bar.Items
            End Get
        End Property

        ''' <summary>The group's own setting; it stays True while the group's tab is not the one shown.</summary>
        Public Shadows Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(ByVal value As Boolean)
                bVisible = value
                MyBase.Visible = value
            End Set
        End Property
        Private bVisible As Boolean = True
    End Class

    ''' <summary>
    ''' A ribbon button. A click (by the user or PerformClick) raises Click only while it is enabled.
    ''' Inside a split button or menu it is an entry of the drop-down.
    ''' </summary>
    Public Class RibbonButton
        Inherits ToolStripButton

        Public Property ID As String
        Public Property LargeImage As Image
        Public Property SmallImage As Image
        Public Property ToolTip As String
        Public Shadows Property TextImageRelation As Global.C1.Win.C1Ribbon.TextImageRelation

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If Enabled Then MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>A button that opens a drop-down with its items (it has no action of its own).</summary>
    Public Class RibbonSplitButton
        Inherits ToolStripDropDownButton

        Public Property LargeImage As Image
        Public Property SmallImage As Image
        Public Shadows Property TextImageRelation As Global.C1.Win.C1Ribbon.TextImageRelation

        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property
    End Class

    ''' <summary>A sub-menu entry of a drop-down, holding further items.</summary>
    Public Class RibbonMenu
        Inherits ToolStripMenuItem

        Public Property SmallImage As Image

        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property
    End Class

    Public Class RibbonSeparator
        Inherits ToolStripSeparator

        Public Property ID As String
    End Class

    Public Class RibbonLabel
        Inherits ToolStripLabel
    End Class

    ''' <summary>A text box the user types in; TextAreaWidth is the width of its text area.</summary>
    Public Class RibbonEditBox
        Inherits ToolStripTextBox

        Public Property ID As String
        Public Property TextAreaWidth As Integer = 80

        ' The strip sizes the box from this (Mono otherwise lays a tool strip text box out 0 pixels wide).
        Public Overrides Function GetPreferredSize(ByVal constrainingSize As Size) As Size
            Return New Size(TextAreaWidth, MyBase.GetPreferredSize(constrainingSize).Height)
        End Function
    End Class

    ''' <summary>
    ''' A check box. CheckedChanged follows every change of Checked except the values the designer sets
    ''' while the ribbon is being initialised (between BeginInit and EndInit).
    ''' </summary>
    Public Class RibbonCheckBox
        Inherits ToolStripControlHost

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New(New System.Windows.Forms.CheckBox With {.AutoSize = True})
            AddHandler Box.CheckedChanged, AddressOf Box_CheckedChanged
        End Sub

        Private ReadOnly Property Box As System.Windows.Forms.CheckBox
            Get
                Return DirectCast(Control, System.Windows.Forms.CheckBox)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(ByVal value As Boolean)
                Box.Checked = value
            End Set
        End Property

        ' The check box fills the item's area (Mono otherwise keeps the box at its first, empty-text size).
        Protected Overrides Sub OnBoundsChanged()
            MyBase.OnBoundsChanged()
            Control.Size = Size
        End Sub

        Private Sub Box_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim c As Control = Owner
            Do Until c Is Nothing OrElse TypeOf c Is C1Ribbon
                c = c.Parent
            Loop
            If c IsNot Nothing AndAlso DirectCast(c, C1Ribbon).Initializing Then Return
            RaiseEvent CheckedChanged(Me, e)
        End Sub
    End Class

End Namespace
