' A Windows Forms control that draws a progress bar shaped as a rectangle, a rounded capsule, a
' pointed hexagon or a slanted band. The colour, separator, style and range properties each store
' a field, invalidate the control and raise a change event, but only when the value actually
' differs. OnPaint rebuilds the outline through GetPath on every paint. It then layers a vertical
' gradient background, the filled range between StartValue and EndValue taken as percentages of
' the width, the border, separator lines, a translucent top highlight and centred text.
' OnSizeChanged keeps the width at least equal to the height so the shaped ends fit.
#Region "namespaces"
Imports System.ComponentModel
Imports System.Windows.Forms.Design
Imports System.Drawing.Drawing2D
#End Region

Namespace AddIns.landezo.net.ValtaNo
#Region "control"
Public Class SpecialProgressBar
    Inherits Control

    ' CONSTRUCTION & DESTRUCTION'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

#Region "fields"
    Private m_style As SpecialProgressBarStyle = SpecialProgressBarStyle.Square
    Private m_borderColor As Color = Color.Gray
    Private m_lightFillColor As Color = Color.LightGreen
    Private m_darkFillColor As Color = Color.DarkGreen
    Private m_lightBackColor As Color = Color.LightGray
    Private m_darkBackColor As Color = Color.DarkGray
    Private m_separators As Integer = 10 ' count of separators within progress bar
    ''' <summary>
    ''' Start and end are percentages of the drawing width. They are not clamped to 0-100, and
    ''' nothing keeps start below end.
    ''' </summary>
    Private m_startValue As Integer = 0
    Private m_endValue As Integer = 0
#End Region


    Public Enum SpecialProgressBarStyle
        Square
        Round
        Peaked
        Slang
    End Enum

#Region "default constructors"
    ''' <summary>
    ''' The default size is 320x32. Double buffering paints off-screen to avoid flicker on frequent
    ''' repaints. The text holds a {0} placeholder that OnPaint replaces with the range width.
    ''' </summary>
    Public Sub New()
        Me.Size = New Size(320, 32)
        Me.DoubleBuffered = True
        Me.Text = "{0} %"

    End Sub

    Public Sub New(text__1 As String)
        MyBase.New(text__1)
        Me.Size = New Size(320, 32)
        Me.DoubleBuffered = True
        Me.Text = "{0} %"

    End Sub

    Public Sub New(parent As Control, text__1 As String)
        MyBase.New(parent, text__1)
        Me.Size = New Size(320, 32)
        Me.DoubleBuffered = True
        Me.Text = "{0} %"

    End Sub

    ''' <summary>
    ''' Size comes from the width and height arguments, so only buffering and text are set here.
    ''' </summary>
    Public Sub New(text__1 As String, left As Integer, top As Integer, width As Integer, height As Integer)
        MyBase.New(text__1, left, top, width, height)
        Me.DoubleBuffered = True
        Me.Text = "{0} %"

    End Sub

    Public Sub New(parent As Control, text__1 As String, left As Integer, top As Integer, width As Integer, height As Integer)
        MyBase.New(parent, text__1, left, top, width, height)
        Me.DoubleBuffered = True
        Me.Text = "{0} %"

    End Sub
#End Region

    ' EVENTS'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "events"
    ''' <summary>
    ''' Raised when property <b>BorderColor</b> has been changed.
    ''' </summary>
    Public Event BorderColorChanged As EventHandler
    ''' <summary>
    ''' Raised when property <b>LightFillColor</b> has been changed.
    ''' </summary>
    Public Event LightFillColorChanged As EventHandler
    ''' <summary>
    ''' Raised when property <b>DarkFillColor</b> has been changed.
    ''' </summary>
    Public Event DarkFillColorChanged As EventHandler
    ''' <summary>
    ''' Raised when property <b>LightBackColor</b> has been changed.
    ''' </summary>
    Public Event LightBackColorChanged As EventHandler
    ''' <summary>
    ''' Raised when property <b>DarkBackColor</b> has been changed.
    ''' </summary>
    Public Event DarkBackColorChanged As EventHandler
    ''' <summary>
    ''' Raised when property <b>Separators</b> has been changed.
    ''' </summary>
    Public Event SeparatorsChanged As EventHandler
    ''' <summary>
    ''' Raised when property <b>StartValue</b> has been changed.
    ''' </summary>
    Public Event StartValueChanged As EventHandler
    ''' <summary>
    ''' Raised when property <b>EndValue</b> has been changed.
    ''' </summary>
    Public Event EndValueChanged As EventHandler
#End Region

    ' PROPERTIES' '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "properties"
    ''' <summary>
    ''' Determines the style of the progress bar.
    ''' </summary>
    <DefaultValue(GetType(SpecialProgressBarStyle), "Square")> _
    Public Property Style() As SpecialProgressBarStyle
        Get
            Return Me.m_style
        End Get
        Set(value As SpecialProgressBarStyle)
            ' Equal values return early, so assigning the same value again neither repaints nor
            ' raises an event. Every property below follows the same pattern.
            If Me.m_style <> value Then
                Me.m_style = value
                Me.Invalidate()

                ' This calls the inherited Control.OnStyleChanged, since no Style-specific event
                ' is declared in this class.
                Me.OnStyleChanged(EventArgs.Empty)

            End If

        End Set

    End Property

    ''' <summary>
    ''' Determines the color of the border.
    ''' </summary>
    <DefaultValue(GetType(Color), "Gray")> _
    Public Property BorderColor() As Color
        Get
            Return Me.m_borderColor
        End Get
        Set(value As Color)
            If Me.m_borderColor <> value Then
                Me.m_borderColor = value
                Me.Invalidate()

                Me.OnBorderColorChanged(EventArgs.Empty)

            End If

        End Set

    End Property

    ''' <summary>
    ''' Determines the light fill color.
    ''' </summary>
    <DefaultValue(GetType(Color), "LightGreen")> _
    Public Property LightFillColor() As Color
        Get
            Return Me.m_lightFillColor
        End Get
        Set(value As Color)
            If Me.m_lightFillColor <> value Then
                Me.m_lightFillColor = value
                Me.Invalidate()

                Me.OnLightFillColorChanged(EventArgs.Empty)

            End If

        End Set

    End Property

    ''' <summary>
    ''' Determines the dark fill color.
    ''' </summary>
    <DefaultValue(GetType(Color), "DarkGreen")> _
    Public Property DarkFillColor() As Color
        Get
            Return Me.m_darkFillColor
        End Get
        Set(value As Color)
            If Me.m_darkFillColor <> value Then
                Me.m_darkFillColor = value
                Me.Invalidate()

                Me.OnDarkFillColorChanged(EventArgs.Empty)

            End If

        End Set

    End Property

    ''' <summary>
    ''' Determines the light background color.
    ''' </summary>
    <DefaultValue(GetType(Color), "LightGray")> _
    Public Property LightBackColor() As Color
        Get
            Return Me.m_lightBackColor
        End Get
        Set(value As Color)
            If Me.m_lightBackColor <> value Then
                Me.m_lightBackColor = value
                Me.Invalidate()

                Me.OnLightBackColorChanged(EventArgs.Empty)

            End If

        End Set

    End Property

    ''' <summary>
    ''' Determines the dark background color.
    ''' </summary>
    <DefaultValue(GetType(Color), "DarkGray")> _
    Public Property DarkBackColor() As Color
        Get
            Return Me.m_darkBackColor
        End Get
        Set(value As Color)
            If Me.m_darkBackColor <> value Then
                Me.m_darkBackColor = value
                Me.Invalidate()

                Me.OnDarkBackColorChanged(EventArgs.Empty)

            End If

        End Set

    End Property

    ''' <summary>
    ''' Determines the count of separators as part of the progress bar.
    ''' </summary>
    <DefaultValue(10)> _
    Public Property Separators() As Integer
        Get
            Return Me.m_separators
        End Get
        Set(value As Integer)
            If Me.m_separators <> value Then
                Me.m_separators = value
                Me.Invalidate()
                Me.OnSeparatorsChanged(EventArgs.Empty)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Determines the start percentage of the progress bar.
    ''' </summary>
    <DefaultValue(0)> _
    Public Property StartValue() As Integer
        Get
            Return Me.m_startValue
        End Get
        Set(value As Integer)
            ' No check keeps StartValue at or below EndValue. For a reversed pair the displayed
            ' number is still the absolute difference.
            If Me.m_startValue <> value Then
                Me.m_startValue = value
                Me.Invalidate()
                Me.OnStartValueChanged(EventArgs.Empty)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Determines the end percentage of the progress bar.
    ''' </summary>
    <DefaultValue(0)> _
    Public Property EndValue() As Integer
        Get
            Return Me.m_endValue
        End Get
        Set(value As Integer)
            If Me.m_endValue <> value Then
                Me.m_endValue = value
                Me.Invalidate()
                Me.OnEndValueChanged(EventArgs.Empty)
            End If
        End Set
    End Property
#End Region

    ' EVENT SENDER '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "event sender"
    ''' <summary>
    ''' Raises the <see cref="BorderColorChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnBorderColorChanged(e As EventArgs)
        RaiseEvent BorderColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Raises the <see cref="LightFillColorChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnLightFillColorChanged(e As EventArgs)
        RaiseEvent LightFillColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Raises the <see cref="DarkFillColorChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnDarkFillColorChanged(e As EventArgs)
        RaiseEvent DarkFillColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Raises the <see cref="LightBackColorChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnLightBackColorChanged(e As EventArgs)
        RaiseEvent LightBackColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Raises the <see cref="DarkBackColorChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnDarkBackColorChanged(e As EventArgs)
        RaiseEvent DarkBackColorChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Raises the <see cref="SeparatorsChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnSeparatorsChanged(e As EventArgs)
        RaiseEvent SeparatorsChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Raises the <see cref="StartValueChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnStartValueChanged(e As EventArgs)
        RaiseEvent StartValueChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Raises the <see cref="EndValueChanged" /> event.
    ''' </summary>
    ''' <param name="e">A <see cref="EventArgs" /> instance.</param>
    Protected Sub OnEndValueChanged(e As EventArgs)
        RaiseEvent EndValueChanged(Me, e)
    End Sub
#End Region

    ' EVENT RECEIVER '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "event receiver"
    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        ' Setting Width here raises OnSizeChanged again, where the condition is now false, so the
        ' recursion stops after one pass. For example, 50x80 becomes 80x80. The Round and Peaked
        ' outlines need the width to be at least the height so their end caps don't overlap.
        If Me.Height > Me.Width Then
            Me.Width = Me.Height
        End If

        MyBase.OnSizeChanged(e)
    End Sub

    ''' <summary>
    ''' Text is drawn in OnPaint, so a changed text needs a repaint.
    ''' </summary>
    Protected Overrides Sub OnTextChanged(e As EventArgs)
        Me.Invalidate()

        MyBase.OnTextChanged(e)
    End Sub
#End Region

    ' OVERRIDES '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "overrides"
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' The outline is inset one pixel on each side to leave room for the border pen. At the
        ' default 320x32 this gives (1,1,318,30).
        Dim rect As New Rectangle(1, 1, Width - 2, Height - 2)
        Dim displayText As String
        Dim graphics As Graphics = e.Graphics

        ' apply quality settings
        graphics.SmoothingMode = SmoothingMode.HighQuality

        ' draw background
        Dim path As GraphicsPath = Me.GetPath(rect)
        Using bgBrush As New LinearGradientBrush(rect, Me.LightBackColor, Me.DarkBackColor, LinearGradientMode.Vertical)
            graphics.FillPath(bgBrush, path)
        End Using

        ' draw fill
        If Me.EndValue - Me.StartValue = Nothing Then

        Else
            Using fillBrush As New LinearGradientBrush(rect, Me.LightFillColor, Me.DarkFillColor, LinearGradientMode.Vertical)
                ' Clipping to this strip lets FillPath paint only the range, and only inside the
                ' shaped outline. With StartValue 20 and EndValue 50 at the default size, the
                ' strip starts at 1+318*0.2 = 64.6 and is 318*0.3 = 95.4 wide.
                Dim fillRect As New RectangleF(rect.X + (rect.Width * CSng(Me.StartValue) / 100.0F), rect.Y, rect.Width * CSng(Me.EndValue - Me.StartValue) / 100.0F, rect.Height)
                graphics.SetClip(fillRect)
                graphics.FillPath(fillBrush, path)
                graphics.ResetClip()
            End Using
        End If

        '' draw border
        Using borderPen As New Pen(Me.BorderColor, 1.0F)
            If Me.EndValue - Me.StartValue = Nothing Then

            Else

                ' These are vertical marker lines at both range edges, moved half a pixel so a
                ' one-pixel pen lands on whole pixels. In the same example they sit at 64.1 and
                ' 159.5.
                Dim mrrect As Single = rect.X + rect.Width * CSng(Me.StartValue) / 100.0F - 0.5F
                Dim lgrect As Single = rect.X + rect.Width * CSng(Me.EndValue) / 100.0F - 0.5F

                graphics.SetClip(path)
                graphics.DrawLine(borderPen, mrrect, rect.Y - 0.5F, mrrect, rect.Y + rect.Height - 0.5F)
                graphics.DrawLine(borderPen, lgrect, rect.Y - 0.5F, lgrect, rect.Y + rect.Height - 0.5F)
                ' continue normal drawing
                graphics.ResetClip()
            End If

            ' draw the global path
            Dim translationMatrix As New Matrix()
            ' The path itself is shifted half a pixel up and left. This shift remains for the
            ' separator and highlight clips below, which reuse the same path object.
            translationMatrix.Translate(-0.5F, -0.5F)
            path.Transform(translationMatrix)
            graphics.DrawPath(borderPen, path)
            translationMatrix.Dispose()
        End Using

        ' draw separators
        If Me.Separators > 0 Then
            Using blackPen As New Pen(Color.FromArgb(48, Color.Black), 1.0F)
                Using whitePen As New Pen(Color.FromArgb(48, Color.White), 1.0F)
                    ' The spacing splits the width into Separators+1 equal parts. With 10
                    ' separators and a width of 318, each gap is about 28.9 and the first line
                    ' pair sits near x 29.4.
                    Dim sepAlpha As Single = CSng(rect.Width) / CSng(Me.Separators + 1)
                    graphics.SetClip(path)

                    Dim x As Single = rect.X + sepAlpha - 0.5F
                    While x < rect.X + rect.Width - 0.5F
                        ' Each separator is a translucent dark line with a translucent light line
                        ' one pixel to its right, which gives an etched look.
                        graphics.DrawLine(blackPen, x - 0.5F, rect.Y - 0.5F, x - 0.5F, rect.Y + rect.Height - 0.5F)
                        graphics.DrawLine(whitePen, x + 0.5F, rect.Y - 0.5F, x + 0.5F, rect.Y + rect.Height - 0.5F)
                        x += sepAlpha
                    End While

                    graphics.ResetClip()
                End Using
            End Using
        End If

        ' draw hightlight
        Using hlBrush As New SolidBrush(Color.FromArgb(48, Color.White))
            graphics.SetClip(path)
            ' Lightens only the upper half of the outline, through the clip.
            graphics.FillRectangle(hlBrush, New RectangleF(rect.X, rect.Y, rect.Width, rect.Height / 2.0F))
            graphics.ResetClip()
        End Using
        path.Dispose()


        ' draw text
        If Me.Text.Contains("{0}") Then
            ' The placeholder shows the absolute range width, so 20 to 50 displays "30 %". Text
            ' without {0} is shown unchanged.
            displayText = Me.Text.Replace("{0}", Math.Abs(Me.EndValue - Me.StartValue).ToString())
        Else
            displayText = Me.Text
        End If

        If displayText.Length > 0 Then
            Dim stringSize As SizeF = graphics.MeasureString(displayText, Me.Font)
            ' Centres the measured text box on the centre of the outline.
            Dim stringRect As New RectangleF(rect.X + rect.Width / 2.0F - stringSize.Width / 2.0F, rect.Y + rect.Height / 2.0F - stringSize.Height / 2.0F, stringSize.Width, stringSize.Height)
            Using textBrush As New SolidBrush(Me.ForeColor)
                graphics.DrawString(displayText, Me.Font, textBrush, stringRect)
            End Using
        End If

        MyBase.OnPaint(e)

    End Sub
#End Region

    ' CLASS METHODS/HELPER'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "class methods/helper"
    ''' <summary>
    ''' Builds a new closed outline on each call, and the caller disposes it. Square adds a plain
    ''' rectangle.
    ''' </summary>
    Private Function GetPath(rect As RectangleF) As GraphicsPath
        Dim path As New GraphicsPath()

        Select Case Me.Style
            Case SpecialProgressBarStyle.Round
                ' Two half circles with a diameter equal to the height form the left and right
                ' caps. CloseFigure joins them with the straight top and bottom edges.
                path.AddArc(New RectangleF(rect.X, rect.Y, rect.Height, rect.Height), 90.0F, 180.0F)
                path.AddArc(New RectangleF(rect.X + rect.Width - rect.Height, rect.Y, rect.Height, rect.Height), 270.0F, 180.0F)
                path.CloseFigure()


            Case SpecialProgressBarStyle.Peaked
                Dim points As PointF() = New PointF(5) {}
                ' Six points make the hexagon: left and right tips at mid-height, with the top and
                ' bottom edges inset by half the height at each end.
                points(0) = New PointF(rect.X, rect.Y + rect.Height / 2)
                points(1) = New PointF(rect.X + rect.Height / 2, rect.Y)
                points(2) = New PointF(rect.X + rect.Width - rect.Height / 2, rect.Y)
                points(3) = New PointF(rect.X + rect.Width, rect.Y + rect.Height / 2)
                points(4) = New PointF(rect.X + rect.Width - rect.Height / 2, rect.Y + rect.Height)
                points(5) = New PointF(rect.X + rect.Height / 2, rect.Y + rect.Height)

                path.AddLines(points)
                path.CloseFigure()

            Case SpecialProgressBarStyle.Slang
                Dim points As PointF() = New PointF(3) {}
                ' The top edge starts at the left corner and ends half a height short of the
                ' right. The bottom edge is shifted the other way, which gives a slanted band. For
                ' the default rect the points are (1,1), (304,1), (319,31) and (16,31).
                points(0) = New PointF(rect.X, rect.Y)
                points(1) = New PointF(rect.X + rect.Width - rect.Height / 2, rect.Y)
                points(2) = New PointF(rect.X + rect.Width, rect.Y + rect.Height)
                points(3) = New PointF(rect.X + rect.Height / 2, rect.Y + rect.Height)

                path.AddLines(points)
                path.CloseFigure()

            Case SpecialProgressBarStyle.Square
                path.AddRectangle(rect)

        End Select

        Return path

    End Function
#End Region

End Class
#End Region

End Namespace
