' Stand-in for DevComponents DotNetBar, which no registry serves: plain Windows Forms controls
' with only the types and members that this project's forms use. The style, colour, renderer
' and shape types take the values the designers set and change nothing else.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eButtonColor
        BlueOrb
        OrangeWithBackground
        Flat
        Magenta
    End Enum

    Public Enum eBorderType
        SingleLine
    End Enum

    <Flags()>
    Public Enum eBorderSide
        Left = 1
        Right = 2
        Bottom = 4
    End Enum

    Public Enum eStyleBorderType
        Solid
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum

    Public Enum eTabItemColor
        Red
        Blue
    End Enum

    Public Enum eBubbleButtonAlignment
        Near
    End Enum

    Public Enum eStyleBackgroundImage
        TopLeft
        Tile
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eAlertAnimation
        BottomToTop
    End Enum

    Public Class ShapeDescriptor
    End Class

    Public Class EllipticalShapeDescriptor
        Inherits ShapeDescriptor
    End Class

    Public Class RoundRectangleShapeDescriptor
        Inherits ShapeDescriptor
        Public Sub New(ByVal cornerSize As Integer)
        End Sub
    End Class

    Public Class ColorEx
        Public Property Color As Color
    End Class

    Public Class ItemStyle
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

    Public Class ElementStyle
        Public Property CornerType As eCornerType
        Public Property BackColor As Color
        Public Property BackgroundImagePosition As eStyleBackgroundImage
        Public Property BorderColor As Color
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
    End Class

    Public Class TabColors
        Public Property BorderColor As Color
    End Class

    ''' <summary>A push button; ColorTable and Shape are kept and change nothing.</summary>
    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property Shape As ShapeDescriptor

        Public Sub New()
            ' Its text has a colour of its own, not its parent's.
            ForeColor = SystemColors.ControlText
        End Sub
    End Class

    Public Class ClickEventArgs
        Inherits EventArgs
    End Class

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>One tab of a TabControl; choosing it shows its AttachedControl.</summary>
    Public Class TabItem
        Inherits Component
        Public Property AttachedControl As Control
        Public Property Name As String
        Public Property Text As String
        ''' <summary>
        ''' Changing Visible or Text after EndInit leaves the strip as it was until Tabs itself
        ''' changes or a tab is chosen, whereas DotNetBar updates the tab at once.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public Event Click(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class TabControlPanel
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property DisabledBackColor As Color
        Public Property TabItem As TabItem

        Public Sub New()
            ' Its text, and that of the lists on it, has a colour of its own, not its parent's.
            ForeColor = SystemColors.ControlText
        End Sub
    End Class

    ''' <summary>
    ''' A strip with one button for each visible TabItem in Tabs, over the panels. Choosing a tab
    ''' shows its AttachedControl, hides the other panels, raises SelectedTabChanged and the tab's
    ''' Click.
    ''' </summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly strip As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 26, .ForeColor = SystemColors.ControlText}
        Private selTab As TabItem
        Private pendingIndex As Integer
        Public ReadOnly Property Tabs As TabItems
        Public Property SelectedTabFont As Font
        Public Property TabLayoutType As eTabLayoutType
        ''' <summary>
        ''' CanReorderTabs is only stored and the strip's buttons cannot be dragged, while in
        ''' DotNetBar a true value lets the user drag tabs into a new order.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As TabStripTabChangedEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Tabs = New TabItems(Me)
            Controls.Add(strip)
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                If selTab Is Nothing Then Return pendingIndex
                Return Tabs.IndexOf(selTab)
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < Tabs.Count Then
                    SelectTab(Tabs(value))
                Else
                    pendingIndex = value
                End If
            End Set
        End Property

        Public ReadOnly Property SelectedPanel As TabControlPanel
            Get
                If selTab Is Nothing Then Return Nothing
                Return TryCast(selTab.AttachedControl, TabControlPanel)
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The strip docks first so that the panels fill the room below it.
            strip.SendToBack()
            ShowSelected()
        End Sub

        Private Sub SelectTab(ByVal tab As TabItem)
            selTab = tab
            TabsChanged()
            RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs)
            tab.RaiseClick()
        End Sub

        Friend Sub TabsChanged()
            If selTab Is Nothing OrElse Not Tabs.Contains(selTab) Then
                selTab = If(pendingIndex >= 0 AndAlso pendingIndex < Tabs.Count, Tabs(pendingIndex), Tabs.FirstOrDefault(Function(t) t.Visible))
            End If
            strip.Controls.Clear()
            For Each tab As TabItem In Tabs.Where(Function(t) t.Visible)
                Dim button As New Button With {.Text = tab.Text, .AutoSize = True, .Tag = tab}
                If tab Is selTab AndAlso SelectedTabFont IsNot Nothing Then button.Font = SelectedTabFont
                AddHandler button.Click, Sub(sender, e) SelectTab(CType(CType(sender, Control).Tag, TabItem))
                strip.Controls.Add(button)
            Next
            ShowSelected()
        End Sub

        Private Sub ShowSelected()
            For Each panel As TabControlPanel In Controls.OfType(Of TabControlPanel)()
                panel.Visible = selTab IsNot Nothing AndAlso panel Is selTab.AttachedControl
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            TabsChanged()
        End Sub

        Public Class TabItems
            Inherits Collection(Of TabItem)
            Private ReadOnly owner As TabControl

            Friend Sub New(ByVal owner As TabControl)
                Me.owner = owner
            End Sub

            Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TabItem)
                MyBase.InsertItem(index, item)
                owner.TabsChanged()
            End Sub

            Protected Overrides Sub RemoveItem(ByVal index As Integer)
                MyBase.RemoveItem(index)
                owner.TabsChanged()
            End Sub
        End Class
    End Class

    Public Class BubbleButton
        Inherits Component
        Public Property Image As Image
        Public Property ImageLarge As Image
        Public Property Name As String
        Public Property TooltipText As String
        Public Property Visible As Boolean = True
        Public Event Click(ByVal sender As Object, ByVal e As ClickEventArgs)

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, New ClickEventArgs)
        End Sub
    End Class

    Public Class BubbleBarTab
        Inherits Component
        Public ReadOnly Property Buttons As New List(Of BubbleButton)
        Public Property Name As String
        Public Property Text As String
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property DarkBorderColor As Color
        Public Property LightBorderColor As Color
        Public Property TextColor As Color
        Public Property PredefinedColor As eTabItemColor

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    ''' <summary>
    ''' Shows the visible buttons of SelectedTab in a row, each with its Image and its TooltipText;
    ''' a click raises that BubbleButton's Click.
    ''' </summary>
    Public Class BubbleBar
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly tips As New ToolTip
        Private tab As BubbleBarTab
        Public ReadOnly Property Tabs As New List(Of BubbleBarTab)
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonBackAreaStyle As New ElementStyle
        Public ReadOnly Property MouseOverTabColors As New TabColors
        Public ReadOnly Property SelectedTabColors As New TabColors
        Public Property Alignment As eBubbleButtonAlignment
        Public Property AntiAlias As Boolean
        ''' <summary>
        ''' ImageSizeLarge and each button's ImageLarge are never read, so buttons keep
        ''' ImageSizeNormal under the mouse, while DotNetBar's BubbleBar enlarges the button under
        ''' the pointer to the large size.
        ''' </summary>
        Public Property ImageSizeLarge As Size
        Public Property ImageSizeNormal As Size = New Size(45, 60)
        Public Property LicenseKey As String
        ''' <summary>
        ''' TabsVisible is only stored and no tab strip is drawn, so only code can change
        ''' SelectedTab; DotNetBar shows a strip of the tabs when it is True.
        ''' </summary>
        Public Property TabsVisible As Boolean
        ''' <summary>
        ''' TooltipFont is never handed to tips, so tooltips use the system font, while DotNetBar
        ''' draws them in this font.
        ''' </summary>
        Public Property TooltipFont As Font

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property SelectedTab As BubbleBarTab
            Get
                Return tab
            End Get
            Set(ByVal value As BubbleBarTab)
                tab = value
                ShowButtons()
            End Set
        End Property

        Private Sub ShowButtons()
            Controls.Clear()
            If tab Is Nothing Then Exit Sub
            Dim x As Integer = 4
            For Each bubble As BubbleButton In tab.Buttons.Where(Function(b) b.Visible)
                Dim button As New Button With {.Bounds = New Rectangle(x, 2, ImageSizeNormal.Width, ImageSizeNormal.Height), .Tag = bubble,
                    .BackgroundImage = bubble.Image, .BackgroundImageLayout = ImageLayout.Stretch}
                tips.SetToolTip(button, bubble.TooltipText)
                AddHandler button.Click, Sub(sender, e) CType(CType(sender, Control).Tag, BubbleButton).RaiseClick()
                Controls.Add(button)
                x += ImageSizeNormal.Width + 4
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowButtons()
        End Sub
    End Class

    ''' <summary>
    ''' A small borderless window. Show(False) shows it at Location without taking the focus; with
    ''' AutoClose it closes itself after AutoCloseTimeOut seconds.
    ''' </summary>
    Public Class Balloon
        Inherits Form

        Private WithEvents closeTimer As New Timer
        Public Property AutoClose As Boolean
        Public Property AutoCloseTimeOut As Integer
        ''' <summary>
        ''' AlertAnimation and AlertAnimationDuration are only stored: the window appears at once at
        ''' Location, where DotNetBar's Balloon slides into view over that duration.
        ''' </summary>
        Public Property AlertAnimation As eAlertAnimation
        Public Property AlertAnimationDuration As Integer

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.Manual
            ShowInTaskbar = False
            TopMost = True
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overloads Sub Show(ByVal focus As Boolean)
            Show()
            If focus Then Activate()
            If AutoClose Then
                closeTimer.Interval = AutoCloseTimeOut * 1000
                closeTimer.Start()
            End If
        End Sub

        Private Sub closeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closeTimer.Tick
            ' While a modal box is up the Close is not carried out: the timer goes on until it is.
            Close()
            If IsDisposed Then closeTimer.Stop()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            ForeColor = SystemColors.ControlText
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Keyboard

    Public Class VirtualKeyboardColorTable
        Public Property BackgroundColor As Color
        Public Property DarkKeysColor As Color
        Public Property DownKeysColor As Color
        Public Property DownTextColor As Color
        Public Property KeysColor As Color
        Public Property LightKeysColor As Color
        Public Property PressedKeysColor As Color
        Public Property TextColor As Color
        Public Property ToggleTextColor As Color
        Public Property TopBarTextColor As Color
    End Class

    Public Class FlatStyleRenderer
        Public Property ColorTable As VirtualKeyboardColorTable
        Public Property ForceAntiAlias As Boolean
    End Class

    ''' <summary>
    ''' An on-screen keyboard. Its keys never take the focus: each one types into the text box that
    ''' has the focus on the keyboard's form.
    ''' </summary>
    Public Class KeyboardControl
        Inherits Control

        ''' <summary>
        ''' The only keys are these characters, Space and Back, each typing the face shown. There is
        ''' no Shift, lower case, Enter or other layout, all of which DotNetBar's KeyboardControl
        ''' offers.
        ''' </summary>
        Private Shared ReadOnly Rows As String() = {"1234567890-", "QWERTYUIOP/", "ASDFGHJKL.@", "ZXCVBNM_:"}
        Public Property ColorTable As VirtualKeyboardColorTable
        Public Property Renderer As FlatStyleRenderer

        Public Sub New()
            ForeColor = SystemColors.ControlText
            For row As Integer = 0 To Rows.Length - 1
                For column As Integer = 0 To Rows(row).Length - 1
                    AddKey(Rows(row)(column), Rows(row)(column), column * 46, row * 40, 44)
                Next
            Next
            AddKey("Space", " ", 0, 160, 320)
            AddKey("Back", Nothing, 322, 160, 90)
        End Sub

        Private Sub AddKey(ByVal face As String, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer)
            ' A label takes no focus, so the text box keeps it.
            Dim key As New Label With {.Text = face, .Tag = text, .Bounds = New Rectangle(x, y, width, 38),
                .BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleCenter}
            ' A quick second press comes as a double click.
            AddHandler key.Click, AddressOf Key_Click
            AddHandler key.DoubleClick, AddressOf Key_Click
            Controls.Add(key)
        End Sub

        Private Sub Key_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim focused As Control = FindForm()
            While TypeOf focused Is ContainerControl AndAlso CType(focused, ContainerControl).ActiveControl IsNot Nothing
                focused = CType(focused, ContainerControl).ActiveControl
            End While
            Dim box As TextBoxBase = TryCast(focused, TextBoxBase)
            If box Is Nothing Then Exit Sub
            Dim text As String = CStr(CType(sender, Control).Tag)
            If text Is Nothing Then
                ' Back removes the selection, or else the character before the caret.
                If box.SelectionLength = 0 AndAlso box.SelectionStart > 0 Then box.Select(box.SelectionStart - 1, 1)
                text = ""
            End If
            box.SelectedText = text
        End Sub
    End Class

End Namespace
