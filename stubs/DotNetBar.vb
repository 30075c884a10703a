' Stand-in for the commercial DevComponents DotNetBar control suite, which cannot be had here.
' Plain Windows Forms controls with only the members the two programs use: tabs switch their
' panels and raise SelectedTabChanged, a hidden TabItem hides its tab, PanelEx draws its text, and
' BalloonTip shows its caption and text.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        Sunken
    End Enum

    <Flags()> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum eButtonColor
        BlueOrb
        BlueWithBackground
        OrangeWithBackground
    End Enum

    Public Enum eDotNetBarStyle
        Windows
        Windows7
        Metro
    End Enum

    Public Enum eTabStripStyle
        SimulatedTheme
        Office2010Backstage
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum

    ''' <summary>A colour given either directly or as a part of the colour scheme.</summary>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart

        Friend Function Resolve(ByVal fallback As Color) As Color
            If Not Color.IsEmpty Then Return Color
            Select Case ColorSchemePart
                Case eColorSchemePart.PanelBackground : Return SystemColors.ActiveCaption
                Case eColorSchemePart.PanelBackground2 : Return SystemColors.GradientActiveCaption
                Case eColorSchemePart.PanelBorder : Return SystemColors.ControlDark
                Case eColorSchemePart.PanelText : Return SystemColors.ActiveCaptionText
            End Select
            Return fallback
        End Function
    End Class

    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BackColor1 As New ColorEx
        Public Property BackColor2 As New ColorEx
        Public Property BorderColor As New ColorEx
        Public Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.All
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>A panel that paints a gradient, a border and its own text.</summary>
    Public Class PanelEx
        Inherits Panel

        ''' <summary>
        ''' AntiAlias, CanvasColor and ColorSchemeStyle are only stored in this stub and OnPaint
        ''' never reads them, unlike DotNetBar's PanelEx, where they change how the panel and its
        ''' text are rendered.
        ''' </summary>
        Public Property AntiAlias As Boolean
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ItemStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        <Browsable(True)> Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using b As New LinearGradientBrush(r, Style.BackColor1.Resolve(BackColor), Style.BackColor2.Resolve(Style.BackColor1.Resolve(BackColor)), Style.GradientAngle)
                e.Graphics.FillRectangle(b, r)
            End Using
            If Style.Border <> eBorderType.None Then
                Using p As New Pen(Style.BorderColor.Resolve(SystemColors.ControlDark))
                    Dim sides As eBorderSide = Style.BorderSide
                    If (sides And eBorderSide.Left) <> 0 Then e.Graphics.DrawLine(p, 0, 0, 0, r.Bottom - 1)
                    If (sides And eBorderSide.Top) <> 0 Then e.Graphics.DrawLine(p, 0, 0, r.Right - 1, 0)
                    If (sides And eBorderSide.Right) <> 0 Then e.Graphics.DrawLine(p, r.Right - 1, 0, r.Right - 1, r.Bottom - 1)
                    If (sides And eBorderSide.Bottom) <> 0 Then e.Graphics.DrawLine(p, 0, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End Using
            End If
            If Text <> "" Then
                Using f As New StringFormat With {.Alignment = Style.Alignment, .LineAlignment = StringAlignment.Center}, b As New SolidBrush(Style.ForeColor.Resolve(ForeColor))
                    e.Graphics.DrawString(Text, Font, b, r, f)
                End Using
            End If
        End Sub
    End Class

    Public Class TabControlPanel
        Inherits PanelEx

        Public Property TabItem As TabItem
    End Class

    ''' <summary>One tab of a TabControl; its AttachedControl is shown while it is selected.</summary>
    Public Class TabItem
        Inherits Component

        Private _attached As Control
        Private _visible As Boolean = True
        Private _text As String = ""
        Friend Owner As TabControl

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(ByVal value As Control)
                _attached = value
                If Owner IsNot Nothing Then Owner.UpdatePanels()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.TabVisibilityChanged(Me)
            End Set
        End Property
    End Class

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly OldTab As TabItem
        Public ReadOnly NewTab As TabItem

        Public Sub New(ByVal oldTab As TabItem, ByVal newTab As TabItem)
            Me.OldTab = oldTab
            Me.NewTab = newTab
        End Sub
    End Class

    Public Delegate Sub TabStripTabChangedEventHandler(ByVal sender As Object, ByVal e As TabStripTabChangedEventArgs)

    Public Class TabItemCollection
        Inherits Collection(Of TabItem)

        Private ReadOnly _owner As TabControl

        Friend Sub New(ByVal owner As TabControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TabItem)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.TabAdded(item)
        End Sub
    End Class

    ''' <summary>A tab strip drawn along the top; the selected tab's panel fills the rest.</summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private _selected As TabItem
        Private _selectedIndex As Integer

        Public Event SelectedTabChanged As TabStripTabChangedEventHandler

        ''' <summary>
        ''' CanReorderTabs is stored but never read here, so the user cannot drag tabs into a new
        ''' order, unlike DotNetBar, where setting it to True allows reordering tabs by dragging.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property SelectedTabFont As Font
        ''' <summary>
        ''' Style and TabLayoutType are stored but never read in this stub, so every tab strip
        ''' paints the same plain way, whereas in DotNetBar they change how the tabs are drawn and
        ''' laid out.
        ''' </summary>
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        Public ReadOnly Property Tabs As TabItemCollection

        Public Sub New()
            Tabs = New TabItemCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Private ReadOnly Property StripHeight As Integer
            Get
                Return Font.Height + 10
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, StripHeight, Width, Math.Max(0, Height - StripHeight))
            End Get
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return _selected
            End Get
            Set(ByVal value As TabItem)
                If value Is _selected Then Return
                Dim old As TabItem = _selected
                _selected = value
                UpdatePanels()
                Invalidate()
                RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old, value))
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(_selected Is Nothing, _selectedIndex, Tabs.IndexOf(_selected))
            End Get
            Set(ByVal value As Integer)
                _selectedIndex = value
                If value >= 0 AndAlso value < Tabs.Count Then SelectedTab = Tabs(value)
            End Set
        End Property

        Friend Sub TabAdded(ByVal item As TabItem)
            If _selected Is Nothing AndAlso item.Visible AndAlso (Tabs.Count - 1 = _selectedIndex OrElse _selectedIndex >= Tabs.Count) Then SelectedTab = item
            UpdatePanels()
            Invalidate()
        End Sub

        Friend Sub TabVisibilityChanged(ByVal item As TabItem)
            If item Is _selected AndAlso Not item.Visible Then
                SelectedTab = Tabs.FirstOrDefault(Function(t) t.Visible)
            ElseIf _selected Is Nothing AndAlso item.Visible Then
                SelectedTab = item
            End If
            Invalidate()
        End Sub

        Friend Sub UpdatePanels()
            For Each t As TabItem In Tabs
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = t Is _selected
            Next
        End Sub

        Private Iterator Function TabBounds() As IEnumerable(Of KeyValuePair(Of TabItem, Rectangle))
            Dim x As Integer = 2
            For Each t As TabItem In Tabs
                If Not t.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(t.Text, If(SelectedTabFont, Font)).Width + 16
                Yield New KeyValuePair(Of TabItem, Rectangle)(t, New Rectangle(x, 2, w, StripHeight - 2))
                x += w + 2
            Next
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            For Each kv In TabBounds()
                Dim selected As Boolean = kv.Key Is _selected
                Dim r As Rectangle = kv.Value
                e.Graphics.FillRectangle(If(selected, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(e.Graphics, kv.Key.Text, If(selected AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Font), r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, StripHeight - 1, Width, StripHeight - 1)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv In TabBounds()
                If kv.Value.Contains(e.Location) Then SelectedTab = kv.Key
            Next
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            UpdatePanels()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdatePanels()
        End Sub
    End Class

    Public Class ButtonX
        Inherits Button

        ''' <summary>
        ''' ColorTable and Style are only stored in this stub and the control still draws as a plain
        ''' Windows Forms button, unlike DotNetBar's ButtonX, where they pick the button's colour
        ''' scheme and visual style.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>A status-bar text item.</summary>
    Public Class LabelItem
        Inherits ToolStripStatusLabel
    End Class

    ''' <summary>Shows a caption and a text beside a control while the mouse rests on it.</summary>
    Public Class BalloonTip
        Inherits Component

        Private ReadOnly _tip As New ToolTip With {.IsBalloon = True}
        Private ReadOnly _captions As New Dictionary(Of Control, String)
        Private ReadOnly _texts As New Dictionary(Of Control, String)

        Public Event BalloonDisplaying As EventHandler

        ''' <summary>Seconds the balloon stays open.</summary>
        Public Property AutoCloseTimeOut As Integer = 5

        Public Sub SetBalloonCaption(ByVal control As Control, ByVal caption As String)
            _captions(control) = caption
        End Sub

        Public Sub SetBalloonText(ByVal control As Control, ByVal text As String)
            If Not _texts.ContainsKey(control) Then AddHandler control.MouseHover, AddressOf ShowBalloon
            _texts(control) = text
        End Sub

        Friend Sub ShowBalloon(ByVal sender As Object, ByVal e As EventArgs)
            Dim control As Control = CType(sender, Control)
            RaiseEvent BalloonDisplaying(Me, EventArgs.Empty)
            Dim caption As String = ""
            _captions.TryGetValue(control, caption)
            _tip.ToolTipTitle = caption
            _tip.Show(caption & Environment.NewLine & _texts(control), control, control.Width \ 2, control.Height, AutoCloseTimeOut * 1000)
        End Sub
    End Class

End Namespace
