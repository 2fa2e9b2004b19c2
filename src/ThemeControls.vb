Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' A ring of circles; while started one of them runs round it, to show that work is going on.
''' </summary>
Public Class ProgressIndicator
    Inherits Control
    ''' <summary>
    ''' Each 100 ms tick moves the highlight one circle on. The timer runs only between Start and
    ''' Stop, and its Tick is raised on the UI thread.
    ''' </summary>
    Private WithEvents _timer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Index of the highlighted circle. The tick handler keeps it from 0 to NumberOfCircles - 1.
    ''' </summary>
    Private _step As Integer
    Public Property BorderColor As Color = Color.SeaGreen
    Public Property CircleColor As Color = Color.White
    Public Property NumberOfCircles As Integer = 8
    Public Property Percentage As Single

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Public ReadOnly Property IsRunning As Boolean
        Get
            ' The timer's Enabled flag is the only running state, so OnPaint highlights a circle
            ' only between Start and Stop.
            Return _timer.Enabled
        End Get
    End Property

    Public Sub Start()
        _timer.Start()
    End Sub

    Public Sub [Stop]()
        _timer.Stop()
        ' One repaint after stopping returns the highlighted circle to CircleColor. _step is kept,
        ' so the next Start resumes from the same circle.
        Invalidate()
    End Sub

    Private Sub _timer_Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        ' Math.Max keeps the Mod from dividing by zero when NumberOfCircles is 0. With 8 circles
        ' the step runs 0 to 7 and wraps to 0. If the count drops below the current step, the next
        ' tick brings it back into range: step 7 with 4 circles gives (7 + 1) Mod 4 = 0.
        _step = (_step + 1) Mod Math.Max(1, NumberOfCircles)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ' r is half the shorter side and each dot is a third of r, so the ring fits a non-square
        ' control. For a 30 by 30 control, r = 15 and dot = 5.
        Dim r = Math.Min(Width, Height) / 2.0F, dot = r / 3.0F
        ' With NumberOfCircles at 0 the loop body never runs, so the division in the angle is
        ' never reached.
        For i = 0 To NumberOfCircles - 1
            Dim angle = 2 * Math.PI * i / NumberOfCircles
            ' Centres lie on a ring of radius r - dot around (r, r), and subtracting dot / 2 gives
            ' the top-left corner that FillEllipse needs. For i = 0 with r = 15 and dot = 5: x =
            ' 15 + 10 - 2.5 = 22.5 and y = 15 - 2.5 = 12.5.
            Dim x = CSng(r + (r - dot) * Math.Cos(angle) - dot / 2), y = CSng(r + (r - dot) * Math.Sin(angle) - dot / 2)
            ' Only the circle at _step is filled in BorderColor, and only while running; when
            ' stopped, every circle is filled in CircleColor.
            Using b As New SolidBrush(If(IsRunning AndAlso i = _step, BorderColor, CircleColor))
                e.Graphics.FillEllipse(b, x, y, dot, dot)
            End Using
            Using p As New Pen(BorderColor)
                e.Graphics.DrawEllipse(p, x, y, dot, dot)
            End Using
        Next
    End Sub
End Class

''' <summary>A panel with a bordered title box at its top that shows its Text.</summary>
Public Class GroupBoxWithTitle
    Inherits Panel
    Public Property GroupboxBorderColor As Color = Color.SteelBlue
    Public Property TitleForeColor As Color = Color.SteelBlue
    Public Property TitleTextAlignment As StringAlignment = StringAlignment.Center
    Public Property TitleTextFont As Font = New Font("Tahoma", 9.0!)
    Public Property TitleboxBackgroundColor As Color = Color.White
    Public Property TitleboxBorderColor As Color = Color.LightSteelBlue

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The title box is a fixed 22 pixels high across the full width, whatever the height of
        ' TitleTextFont.
        Dim title As New Rectangle(0, 0, Width - 1, 22)
        Using b As New SolidBrush(TitleboxBackgroundColor), tb As New Pen(TitleboxBorderColor), gb As New Pen(GroupboxBorderColor), fb As New SolidBrush(TitleForeColor)
            ' The outer border is drawn first so that the title box, painted over it, covers the
            ' border's top edge.
            e.Graphics.DrawRectangle(gb, 0, 0, Width - 1, Height - 1)
            e.Graphics.FillRectangle(b, title)
            e.Graphics.DrawRectangle(tb, title)
            ' The text is centred vertically in the title box, and TitleTextAlignment sets only
            ' its horizontal place.
            e.Graphics.DrawString(Text, TitleTextFont, fb, title, New StringFormat With {.Alignment = TitleTextAlignment, .LineAlignment = StringAlignment.Center})
        End Using
    End Sub
End Class

''' <summary>A switch: a click flips Checked before the Click handlers run.</summary>
Public Class FlatToggle
    Inherits Control
    Private _checked As Boolean
    Public Property CheckedBallColor As Color = Color.Orange
    Public Property CheckedColor As Color = Color.LightSteelBlue
    Public Property UnCheckedBallColor As Color = Color.SteelBlue
    Public Property UnCheckedColor As Color = Color.LightSteelBlue
    Public Event CheckedChanged(sender As Object)

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        DoubleBuffered = True
    End Sub

    Public Property Checked As Boolean
        Get
            Return _checked
        End Get
        Set(value As Boolean)
            ' Setting the same value returns early, so CheckedChanged is raised, and a repaint
            ' queued, only on a real change.
            If value = _checked Then Return
            _checked = value
            Invalidate()
            RaiseEvent CheckedChanged(Me)
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        ' Checked is flipped before MyBase.OnClick raises Click, so Click handlers already read
        ' the new state.
        Checked = Not Checked
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using track As New SolidBrush(If(Checked, CheckedColor, UnCheckedColor)), ball As New SolidBrush(If(Checked, CheckedBallColor, UnCheckedBallColor))
            ' The track is a band half the height, starting a quarter of the way down. For Height
            ' 20 it covers y 5 to 15.
            e.Graphics.FillRectangle(track, 0, Height \ 4, Width - 1, Height \ 2)
            ' The ball is a circle of diameter Height - 1, at the left edge when unchecked and at
            ' Width - Height when checked. For a 40 by 20 control it sits at x 0 or x 20.
            e.Graphics.FillEllipse(ball, If(Checked, Width - Height, 0), 0, Height - 1, Height - 1)
        End Using
    End Sub
End Class

''' <summary>A thin bar filled from MinimumValue to Value in BGColor (an HTML colour).</summary>
Public Class GoogleMDProgressBar
    Inherits Control
    Private _value As Integer
    ''' <summary>
    ''' The colour is parsed with ColorTranslator.FromHtml on every paint, so a string it cannot
    ''' read throws while painting.
    ''' </summary>
    Public Property BGColor As String = "#508ef5"
    Public Property MaximumValue As Integer = 100
    Public Property MinimumValue As Integer

    Public Property Value As Integer
        Get
            Return _value
        End Get
        Set(value As Integer)
            ' Values outside the range are clamped: with the defaults, 150 is stored as 100 and -5
            ' as 0. Changing the bounds later leaves the stored value as it is.
            _value = Math.Max(MinimumValue, Math.Min(MaximumValue, value))
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Using b As New SolidBrush(ColorTranslator.FromHtml(BGColor))
            ' The fill width is Width times the value's share of the range, and Math.Max stops an
            ' empty range from dividing by zero. With Width 200, range 0 to 100 and Value 25, the
            ' bar fills 50 pixels.
            e.Graphics.FillRectangle(b, 0, 0, CInt(Width * (Value - MinimumValue) / Math.Max(1, MaximumValue - MinimumValue)), Height)
        End Using
    End Sub
End Class

''' <summary>A progress bar that draws its share in PrimaryColor and, with ShowPercent, the percent as text.</summary>
Public Class SegmentProgressBar
    Inherits Control
    Public Enum GradientOrientation
        Vertical
        Horizontal
        Angle45
        Angle135
    End Enum
    Public Enum Direction
        Horisontal
        Vertical
    End Enum
    Public Enum Alignment
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    Private _value As Double
    Public Property BorderColor As Color = Color.Silver
    Public Property BorderStyle As BorderStyle
    ''' <summary>
    ''' The percent at which the text switches from DarkPercentColor to LightPercentColor. With the
    ''' default of 0, Percent is never below it, so the light colour is used throughout.
    ''' </summary>
    Public Property ChangeAtPercent As Integer
    Public Property DarkPercentColor As Color = Color.SteelBlue
    Public Property LightPercentColor As Color = Color.White
    Public Property GlossOpacity As Integer
    Public Property GradientStyle As GradientOrientation
    Public Property MaximumValue As Double = 100
    Public Property MinimumValue As Double
    Public Property Orientation As Direction
    Public Property PrimaryColor As Color = Color.SteelBlue
    Public Property SecondaryColor As Color = Color.LightSteelBlue
    Public Property SegmentGap As Integer
    Public Property SegmentSize As Integer
    Public Property ShowGloss As Boolean
    Public Property ShowPercent As Boolean
    Public Property TextAlign As Alignment = Alignment.MiddleCenter
    Public Property ToolTip As String

    Public Sub New()
        DoubleBuffered = True
    End Sub

    Public Property Value As Double
        Get
            Return _value
        End Get
        Set(value As Double)
            ' Clamped to the range as it stands at the time of setting, in the same way as
            ' GoogleMDProgressBar.Value.
            _value = Math.Max(MinimumValue, Math.Min(MaximumValue, value))
            Invalidate()
        End Set
    End Property

    Public ReadOnly Property Percent As Double
        Get
            ' Maps Value onto 0 to 100 over the range. With Minimum 20, Maximum 220 and Value 70
            ' it is (70 - 20) * 100 / 200 = 25; an empty or inverted range gives 0.
            Return If(MaximumValue > MinimumValue, (Value - MinimumValue) * 100 / (MaximumValue - MinimumValue), 0)
        End Get
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Using fill As New SolidBrush(PrimaryColor), border As New Pen(BorderColor), text As New SolidBrush(If(Percent >= ChangeAtPercent, LightPercentColor, DarkPercentColor))
            ' The filled width is the percent of the control's width, so 25 percent of 200 pixels
            ' fills 50.
            e.Graphics.FillRectangle(fill, 0, 0, CInt(Width * Percent / 100), Height)
            ' Every BorderStyle except None draws the same one-pixel rectangle.
            If BorderStyle <> BorderStyle.None Then e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
            ' CType maps TextAlign onto StringAlignment by number: MiddleLeft 0 is Near,
            ' MiddleCenter 1 is Center and MiddleRight 2 is Far. The format rounds to whole
            ' percents, so 33.6 shows as 34%.
            If ShowPercent Then e.Graphics.DrawString(String.Format("{0:0}%", Percent), Font, text, ClientRectangle, New StringFormat With {.Alignment = CType(TextAlign, StringAlignment), .LineAlignment = StringAlignment.Center})
        End Using
    End Sub
End Class

Namespace DeQmaTechThemeBase.ProgressBar
    ''' <summary>The name under which the designers reach the progress bar's enums.</summary>
    Public Class SegmentProgressBar
        Inherits Global.YandexDiskClient.SegmentProgressBar
    End Class
End Namespace

Public Class MBContextMenuStrip
    Inherits ContextMenuStrip
    Public Property EdgeRound As Boolean
    Public Property ThinklessColor As Color
    Public Property TrackingColor As Color
End Class

''' <summary>Hosts a CrumbEX on a tool strip.</summary>
Public Class ToolStripCrumbEX
    Inherits ToolStripControlHost

    Public Sub New()
        ' The host creates its own CrumbEX, so Control is always of that type and the casts in
        ' FullPath hold.
        MyBase.New(New CrumbEX())
    End Sub

    ''' <summary>The size given here is the least the crumb takes, as a host is sized by its control's preferred size.</summary>
    Public Shadows Property Size As Size
        Get
            Return MyBase.Size
        End Get
        Set(value As Size)
            ' MinimumSize is set as well as the host size, so a later layout cannot shrink the
            ' crumb below the given size.
            Control.MinimumSize = value
            MyBase.Size = value
        End Set
    End Property

    Public Property FullPath As String
        Get
            ' Reads and writes go straight to the crumb, and the host keeps no copy of the path.
            Return CType(Control, CrumbEX).FullPath
        End Get
        Set(value As String)
            CType(Control, CrumbEX).FullPath = value
        End Set
    End Property
End Class

''' <summary>
''' Moves the form of TargetControl while the left button drags it; a double-click maximises or
''' restores the form where MaximiseOnDoubleClick is set.
''' </summary>
Public Class DragControl
    Inherits Component
    ''' <summary>
    ''' As a WithEvents field, assigning a new control through TargetControl moves the Handles
    ''' subscriptions below from the old control to the new one.
    ''' </summary>
    Private WithEvents _target As Control
    ''' <summary>
    ''' The mouse position inside the target at the left-button press; Nothing while no drag is in
    ''' progress.
    ''' </summary>
    Private _grab As Point?
    Public Property MaximiseOnDoubleClick As Boolean

    Public Property TargetControl As Control
        Get
            Return _target
        End Get
        Set(value As Control)
            _target = value
        End Set
    End Property

    Private Sub _target_MouseDown(sender As Object, e As MouseEventArgs) Handles _target.MouseDown
        If e.Button = MouseButtons.Left Then _grab = e.Location
    End Sub

    Private Sub _target_MouseMove(sender As Object, e As MouseEventArgs) Handles _target.MouseMove
        ' The button is checked as well, so a move with the button released does not drag, even
        ' when no MouseUp arrived.
        If _grab.HasValue AndAlso e.Button = MouseButtons.Left Then
            Dim form = _target.FindForm()
            ' e is relative to the target, which moves with the form, so adding the offset from
            ' the grab point keeps the grabbed point under the cursor. A grab at (10, 5) followed
            ' by a move to (25, 8) shifts the form 15 right and 3 down.
            form.Location = New Point(form.Left + e.X - _grab.Value.X, form.Top + e.Y - _grab.Value.Y)
        End If
    End Sub

    Private Sub _target_MouseUp(sender As Object, e As MouseEventArgs) Handles _target.MouseUp
        ' Any button release ends the drag.
        _grab = Nothing
    End Sub

    Private Sub _target_DoubleClick(sender As Object, e As EventArgs) Handles _target.DoubleClick
        If Not MaximiseOnDoubleClick Then Return
        Dim form = _target.FindForm()
        ' Toggles only between Maximized and Normal, so a minimised form goes to Maximized.
        form.WindowState = If(form.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
    End Sub
End Class

''' <summary>A check box drawn flat; a click flips Checked and raises CheckedChanged.</summary>
Public Class NordCheckBox
    Inherits FlatToggle
    Public Property BorderColor As Color = Color.SteelBlue
    Public Property CheckColor As Color = Color.SteelBlue

    Public Sub New()
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' The box is 14 pixels, or Height - 2 on a shorter control; at Height 12 it is 10.
        Dim box = Math.Min(14, Height - 2)
        Using border As New Pen(BorderColor), check As New SolidBrush(CheckColor), fore As New SolidBrush(ForeColor)
            ' The box is centred vertically by integer division, so at Height 20 with a box of 14
            ' its top is at y 3.
            e.Graphics.DrawRectangle(border, 0, (Height - box) \ 2, box, box)
            ' The check mark is a square inset by 3 pixels at the top and left, with sides of box
            ' - 5, which is 9 for a box of 14.
            If Checked Then e.Graphics.FillRectangle(check, 3, (Height - box) \ 2 + 3, box - 5, box - 5)
            ' The text starts 4 pixels to the right of the box and is centred on the font's
            ' height.
            e.Graphics.DrawString(Text, Font, fore, CSng(box + 4), CSng((Height - Font.Height) \ 2))
        End Using
    End Sub
End Class

''' <summary>A combo box that draws its items itself in TextColor.</summary>
Public Class NordComboBox
    Inherits ComboBox
    Public Property BaseColor As Color = Color.White
    Public Property LinesColor As Color = Color.SteelBlue
    Public Property TextColor As Color = Color.Black

    ''' <summary>
    ''' OnDrawItem runs only when DrawMode is OwnerDrawFixed or OwnerDrawVariable.
    ''' </summary>
    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        e.DrawBackground()
        ' Index is -1 when there is no item to draw, and then only the background is painted.
        If e.Index >= 0 Then
            ' A selected item uses HighlightText, which stands out against the highlight
            ' background that DrawBackground has just painted.
            Using b As New SolidBrush(If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, TextColor))
                e.Graphics.DrawString(GetItemText(Items(e.Index)), e.Font, b, e.Bounds)
            End Using
        End If
        ' The base call raises DrawItem after the custom drawing, so subscribers can paint over
        ' it.
        MyBase.OnDrawItem(e)
    End Sub
End Class

Public Class XylosTextBox
    Inherits TextBox
    Public Property EnabledCalc As Boolean
        Get
            Return Enabled
        End Get
        Set(value As Boolean)
            ' Another name for Enabled, with no state of its own.
            Enabled = value
        End Set
    End Property
End Class

Public Class TextboxWaterMaker
    Inherits TextBox
    Public Property WaterMarkColor As Color = Color.Gray
    Public Property WaterMarkText As String
End Class

Public Class GoogleMDTextBox
    Inherits TextBox
    Public Property FocusedColor As String
    Public Property FontColor As String
    Public Property IsEnabled As Boolean
        Get
            Return Enabled
        End Get
        Set(value As Boolean)
            Enabled = value
        End Set
    End Property
    Public Property TextAlignment As HorizontalAlignment
        Get
            Return TextAlign
        End Get
        Set(value As HorizontalAlignment)
            TextAlign = value
        End Set
    End Property
End Class

''' <summary>A text box with an image button at its right; a click on the button raises BTNButtonClicked.</summary>
Public Class TextboxButton
    Inherits UserControl
    ''' <summary>
    ''' The box fills whatever space the right-docked button leaves. The button is added later, so
    ''' it is docked first and the box takes the rest.
    ''' </summary>
    Private WithEvents _box As New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.FixedSingle}
    Private WithEvents _button As New Button With {.Dock = DockStyle.Right, .Width = 26, .FlatStyle = FlatStyle.Flat}
    ''' <summary>
    ''' One ToolTip serves both inner controls, each with its own text.
    ''' </summary>
    Private ReadOnly _tips As New ToolTip()
    Public Event BTNButtonClicked(sender As Object, e As EventArgs)
    Public Property ButtonBorderColor As Color
    Public Property ButtonBorderSize As Integer
    Public Property ButtonMouseDownBackColor As Color
    Public Property ButtonMouseOverBackColor As Color
    Public Property HoverButtonImage As Image
    Public Property UnFilledButtonImage As Image
    Public Property WaterMarkColor As Color
    Public Property WaterMarkText As String

    Public Sub New()
        _button.FlatAppearance.BorderSize = 0
        Controls.Add(_box)
        Controls.Add(_button)
        Height = 25
    End Sub

    ''' <summary>
    ''' The text lives in the inner box, and the attributes make this override show and serialise in
    ''' the designer.
    ''' </summary>
    <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return _box.Text
        End Get
        Set(value As String)
            _box.Text = value
        End Set
    End Property

    ''' <summary>The text in the box, the same as Text.</summary>
    Public Property TextboxText As String
        Get
            ' Goes through Text, so both names read and write the same inner box.
            Return Text
        End Get
        Set(value As String)
            Text = value
        End Set
    End Property

    Public Property FilledButtonImage As Image
        Get
            Return _button.Image
        End Get
        Set(value As Image)
            _button.Image = value
        End Set
    End Property
    Public Property ButtonVisible As Boolean
        Get
            Return _button.Visible
        End Get
        Set(value As Boolean)
            _button.Visible = value
        End Set
    End Property
    Public Property EnabledCalc As Boolean
        Get
            Return Enabled
        End Get
        Set(value As Boolean)
            Enabled = value
        End Set
    End Property
    Public Property MaxLength As Integer
        Get
            Return _box.MaxLength
        End Get
        Set(value As Integer)
            _box.MaxLength = value
        End Set
    End Property
    Public Property MultiLine As Boolean
        Get
            Return _box.Multiline
        End Get
        Set(value As Boolean)
            _box.Multiline = value
        End Set
    End Property
    Public Property [ReadOnly] As Boolean
        Get
            Return _box.ReadOnly
        End Get
        Set(value As Boolean)
            _box.ReadOnly = value
        End Set
    End Property
    Public Property TextAlign As HorizontalAlignment
        Get
            Return _box.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            _box.TextAlign = value
        End Set
    End Property
    Public Property UseSystemPasswordChar As Boolean
        Get
            Return _box.UseSystemPasswordChar
        End Get
        Set(value As Boolean)
            _box.UseSystemPasswordChar = value
        End Set
    End Property
    Public Property AutoCompleteCustomSource As AutoCompleteStringCollection
        Get
            Return _box.AutoCompleteCustomSource
        End Get
        Set(value As AutoCompleteStringCollection)
            _box.AutoCompleteCustomSource = value
        End Set
    End Property
    Public Property AutoCompleteMode As AutoCompleteMode
        Get
            Return _box.AutoCompleteMode
        End Get
        Set(value As AutoCompleteMode)
            _box.AutoCompleteMode = value
        End Set
    End Property
    Public Property AutoCompleteSource As AutoCompleteSource
        Get
            Return _box.AutoCompleteSource
        End Get
        Set(value As AutoCompleteSource)
            _box.AutoCompleteSource = value
        End Set
    End Property
    Public Property ToolTipButton As String
        Get
            ' Each tooltip is kept by the shared ToolTip against its control, so this property
            ' holds no field of its own.
            Return _tips.GetToolTip(_button)
        End Get
        Set(value As String)
            _tips.SetToolTip(_button, value)
        End Set
    End Property
    Public Property ToolTipTextbox As String
        Get
            Return _tips.GetToolTip(_box)
        End Get
        Set(value As String)
            _tips.SetToolTip(_box, value)
        End Set
    End Property

    ''' <summary>The button, which BTNButtonClicked menus drop down from.</summary>
    Public ReadOnly Property Button As Button
        Get
            Return _button
        End Get
    End Property

    ''' <summary>
    ''' Raises the same event as a real click, so code can trigger the button's action without the
    ''' mouse.
    ''' </summary>
    Public Sub PerformButtonClick()
        RaiseEvent BTNButtonClicked(Me, EventArgs.Empty)
    End Sub

    Private Sub _button_Click(sender As Object, e As EventArgs) Handles _button.Click
        PerformButtonClick()
    End Sub

    Private Sub _box_TextChanged(sender As Object, e As EventArgs) Handles _box.TextChanged
        ' The inner box's changes are raised as this control's own TextChanged, because the Text
        ' override never changes the control's own text.
        OnTextChanged(e)
    End Sub
End Class

Public Class RoundedPanelColoredBorder
    Inherits Panel
    Public Property BorderColor As Color = Color.SteelBlue

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using p As New Pen(BorderColor)
            ' Width - 1 and Height - 1 keep the right and bottom lines inside the control; a
            ' 100-wide panel draws its right edge at x 99.
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class

''' <summary>A panel with a border and, where CaptionVisible is set, a caption bar.</summary>
Public Class RoundedGroupBox
    Inherits Panel
    Public Enum GroupBoxGradientMode
        None
        Horizontal
        Vertical
    End Enum
    <Flags>
    Public Enum GroupBoxCorners
        None = 0
        TopLeft = 1
        TopRight = 2
        BottomLeft = 4
        BottomRight = 8
        ''' <summary>
        ''' All is the four corner bits together: 1 + 2 + 4 + 8 = 15.
        ''' </summary>
        All = 15
    End Enum
    Public Property BackgroundColor As Color = Color.White
    Public Property BackgroundColorGradient As Color = Color.White
    Public Property BackgroundGradientMode As GroupBoxGradientMode
    Public Property BorderColor As Color = Color.SteelBlue
    Public Property BorderWidth As Single = 1
    Public Property Caption As String
    Public Property CaptionBackColor As Color
    Public Property CaptionHeight As Integer = 25
    Public Property CaptionPadding As Padding
    Public Property CaptionVisible As Boolean
    Public Property CornerRadius As Integer
    Public Property Corners As GroupBoxCorners = GroupBoxCorners.All
    Public Property DropShadowThickness As Integer
    Public Property DropShadowVisible As Boolean

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' BorderWidth sets the pen width of the outer border.
        Using p As New Pen(BorderColor, BorderWidth), c As New SolidBrush(CaptionBackColor)
            If CaptionVisible Then
                ' The caption bar is painted before the border so the border's top edge stays
                ' visible over it. Its text is black and sits CaptionPadding.Left from the left
                ' and a fixed 4 pixels down.
                e.Graphics.FillRectangle(c, 0, 0, Width - 1, CaptionHeight)
                e.Graphics.DrawString(Caption, Font, Brushes.Black, CaptionPadding.Left, 4)
            End If
            e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub
End Class

Public Class GoogleMDToggle
    Inherits CheckBox
    Public Property EllipseBorderColor As String
    Public Property EllipseColor As String
End Class

Public Class ColoredTrackbar
    Inherits TrackBar
    Public Property BarInnerColor As Color
    Public Property BarOuterColor As Color
    Public Property BarPenColor As Color
    Public Property BorderRoundRectSize As Size
    Public Property ElapsedInnerColor As Color
    Public Property ElapsedOuterColor As Color
    Public Property ThumbRoundRectSize As Size

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' Ticks are off and AutoSize is false, so the bar takes whatever height the layout gives
        ' it instead of the fixed height of a standard track bar.
        TickStyle = TickStyle.None
        AutoSize = False
    End Sub
End Class

Public Class FlatTrackBar
    Inherits TrackBar
    Public Enum ValueDivisor
        ''' <summary>
        ''' Each member's value is the divisor it names, so converting a member to an integer gives
        ''' the number to divide by.
        ''' </summary>
        By1 = 1
        By10 = 10
        By100 = 100
        By1000 = 1000
    End Enum
    Public Property BallBorderColor As Color
    Public Property BallDownColor As Color
    Public Property BallUpColor As Color
    Public Property BarColor As Color
    Public Property FilledTrackColour As Color
    Public Property FilledTrackLineColor As Color
    Public Property JumpToMouse As Boolean
    Public Property ShowFilledTrackLine As Boolean
    Public Property ValueColor As Color
    Public Property ValueDivison As ValueDivisor = ValueDivisor.By1
    Public Property ValueShowString As Boolean
    Public Property ValueToSet As Single

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        TickStyle = TickStyle.None
        AutoSize = False
    End Sub
End Class

Namespace DeQmaTechThemeBase.TrackBar
    ''' <summary>The name under which the designers reach the track bar's enum.</summary>
    Public Class FlatTrackBar
        Inherits Global.YandexDiskClient.FlatTrackBar
    End Class
End Namespace

Public Class VistaTreeView
    Inherits TreeView
    Public Property FontColorHotTracking As Color
    Public Property FontHotTracking As Font
    Public Property NodeBaseColor As Color
    Public Property NodeColor As Color
End Class

Public Class VistaNode
    Inherits TreeNode
End Class

''' <summary>The proxy fields of Preferences; they are enabled while Set proxy is checked.</summary>
Public Class proxy1
    Inherits UserControl
    ''' <summary>
    ''' A NordCheckBox raises CheckedChanged with only a sender, which is the signature the handler
    ''' below uses.
    ''' </summary>
    Friend WithEvents CB_SetProxy As New NordCheckBox With {.Text = "Set proxy", .Location = New Point(8, 4), .Size = New Size(200, 18)}
    Friend P_Proxy As New Panel With {.Location = New Point(0, 26), .Size = New Size(330, 110)}
    Friend T_ProxyIP As New TextBox With {.Location = New Point(90, 2), .Width = 150}
    Friend T_ProxyPort As New TextBox With {.Location = New Point(90, 28), .Width = 60}
    Friend T_ProxyUsername As New TextBox With {.Location = New Point(90, 54), .Width = 150}
    Friend T_ProxyPassword As New TextBox With {.Location = New Point(90, 80), .Width = 150, .UseSystemPasswordChar = True}

    Public Sub New()
        Dim fields = {T_ProxyIP, T_ProxyPort, T_ProxyUsername, T_ProxyPassword}
        Dim names = {"IP", "Port", "Username", "Password"}
        For i = 0 To fields.Length - 1
            ' Each label is placed level with its field at the field's Top plus 3, so fields at 2,
            ' 28, 54 and 80 put their labels at 5, 31, 57 and 83.
            P_Proxy.Controls.Add(New Label With {.Text = names(i), .Location = New Point(8, fields(i).Top + 3), .AutoSize = True})
            P_Proxy.Controls.Add(fields(i))
        Next
        Controls.Add(CB_SetProxy)
        Controls.Add(P_Proxy)
        ' The panel starts disabled to match the unchecked box; from then on CheckedChanged keeps
        ' the two in step.
        P_Proxy.Enabled = False
        Size = New Size(340, 140)
    End Sub

    Private Sub CB_SetProxy_CheckedChanged(sender As Object) Handles CB_SetProxy.CheckedChanged
        ' Runs only on a real change of Checked, because the setter returns early when the value
        ' is the same.
        P_Proxy.Enabled = CB_SetProxy.Checked
    End Sub
End Class
