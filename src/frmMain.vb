''' <summary>
''' Keeps a colour wheel and two sets of numeric fields, red/green/blue and
''' hue/saturation/brightness, showing one colour, and turns it into a lowercase HTML colour string
''' that can be copied to the clipboard. Mouse drags, field edits and the wheel's ColorChanged event
''' are the three inputs. A field edit converts to the other colour model and writes that model's
''' fields, and isInUpdate stops those writes from firing the handlers again. Each input sets
''' changeType and invalidates the form, and Paint then picks which Draw overload gets the new
''' state. A timer copies the red/green/blue fields into txtValue, which OK and the menu put on the
''' clipboard.
''' </summary>
Public Class frmMain
    Private Declare Function GetDC Lib "user32.dll" (ByVal hWnd As Int32) As Int32
    Private Declare Function ReleaseDC Lib "user32.dll" (ByVal hWnd As Int32, ByVal hdc As Int32) As Int32
    Private Declare Function GetPixel Lib "gdi32.dll" (ByVal hdc As Int32, ByVal nXPos As Int32, ByVal nYPos As Int32) As Int32
    Public SelectedColourCode As String
    Dim CursorPoint As Point
    ''' <summary>
    ''' Tells Paint which state to draw the wheel from, and MouseUp sets it back to None.
    ''' </summary>
    Dim changeType As ChangeStyle = ChangeStyle.None
    Dim selectedPoint As Point
    ''' <summary>
    ''' Created only in Load, so Color and the MouseUp handler need Load to have run first.
    ''' </summary>
    Private WithEvents myColorWheel As ColorWheel
    ''' <summary>
    ''' Filled from the red/green/blue fields in HandleRGBChange, and handed to the wheel when
    ''' changeType is RGB.
    ''' </summary>
    Private RGB As ColorHandler.RGB
    Private HSV As ColorHandler.HSV
    '
    ' Flag used to indicate that the program is itself changing values and therefore
    ' doesn't need to update text fields.
    '
    Private isInUpdate As Boolean = False

    Private Enum ChangeStyle
        MouseMove
        RGB
        HSV
        None
    End Enum

    ''' <summary>
    ''' ValueChanged is wired here, while TextChanged is wired through Handles on HandleTextChanged,
    ''' so typed text reaches these handlers by way of Value.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseMove, AddressOf HandleMouse
        AddHandler Me.MouseDown, AddressOf HandleMouse
        AddHandler nudHue.ValueChanged, AddressOf HandleHSVChange
        AddHandler nudSaturation.ValueChanged, AddressOf HandleHSVChange
        AddHandler nudBrightness.ValueChanged, AddressOf HandleHSVChange
        AddHandler nudRed.ValueChanged, AddressOf HandleRGBChange
        AddHandler nudGreen.ValueChanged, AddressOf HandleRGBChange
        AddHandler nudBlue.ValueChanged, AddressOf HandleRGBChange
    End Sub

    Private Sub HandleMouse(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Paint hands the point to the wheel, which picks from it while the button is held.
        If e.Button = MouseButtons.Left Then
            changeType = ChangeStyle.MouseMove
            selectedPoint = e.Location
            Me.Invalidate()
        End If
    End Sub

    Private Sub HandleRGBChange(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not isInUpdate Then
            changeType = ChangeStyle.RGB
            RGB.Red = nudRed.Value
            RGB.Green = nudGreen.Value
            RGB.Blue = nudBlue.Value
            ' SetHSV sets isInUpdate, so the hue/saturation/brightness ValueChanged events it
            ' raises are ignored and the two field sets don't keep updating each other.
            SetHSV(ColorHandler.RGBtoHSV(RGB))
            Me.Invalidate()
        End If
    End Sub

    Private Sub HandleHSVChange(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not isInUpdate Then
            changeType = ChangeStyle.HSV
            HSV.Hue = nudHue.Value
            HSV.Saturation = nudSaturation.Value
            HSV.Value = nudBrightness.Value
            SetRGB(ColorHandler.HSVtoRGB(HSV))
            Me.Invalidate()
        End If
    End Sub

    ' The colour the red, green and blue fields show.
    Private ReadOnly Property CurrentSelectedColour() As System.Drawing.Color
        Get
            Return System.Drawing.Color.FromArgb(nudRed.Value, nudGreen.Value, nudBlue.Value)
        End Get
    End Property

    ''' <summary>
    ''' Assigning Text passes through HandleTextChanged, which sets Value and so raises ValueChanged
    ''' into HandleRGBChange. A picked pixel with R=255 therefore becomes a red field of 255 and
    ''' then matching HSV fields.
    ''' </summary>
    Private Sub UseSelectedColour(ByRef col As System.Drawing.Color)
        nudRed.Text = col.R
        nudGreen.Text = col.G
        nudBlue.Text = col.B
    End Sub

    Public Sub CopyColourValue()
        On Error Resume Next
        Clipboard.SetDataObject(txtValue.Text)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        CopyColourValue()
    End Sub

    Private Sub picWebSafe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picWebSafe.Click
        CursorPoint = System.Windows.Forms.Cursor.Position
        ' GetDC(0) gets the device context of the whole screen, so the pixel read is the one under
        ' the cursor wherever it is, and the context has to be released after the read.
        Dim hdc As Int32 = GetDC(0)
        ' GetPixel returns a COLORREF with red in the low byte, which is the layout
        ' ColorTranslator.FromOle reads.
        UseSelectedColour(ColorTranslator.FromOle(GetPixel(hdc, CursorPoint.X, CursorPoint.Y)))
        ReleaseDC(0, hdc)
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When RegUser returns False and the frmEvaluation dialog returns No, End stops the
        ' process before any setup below runs.
        If RegUser() = False Then
            If frmEvaluation.ShowDialog = DialogResult.No Then
                End
            End If
        End If

        ' Paint redraws the wheel on every Invalidate, and double buffering with user painting
        ' keeps those redraws from flickering.
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)

        ' The panels are only used for layout: their bounds become the wheel's colour, brightness
        ' and selected-colour regions, and the form paints those regions itself.
        pnlSelectedColor.Visible = False
        pnlBrightness.Visible = False
        pnlColor.Visible = False
        Dim selectedRect As New System.Drawing.Rectangle(pnlSelectedColor.Location, pnlSelectedColor.Size)
        Dim BrightnessRect As New System.Drawing.Rectangle(pnlBrightness.Location, pnlBrightness.Size)
        Dim ColorRect As New System.Drawing.Rectangle(pnlColor.Location, pnlColor.Size)
        Me.myColorWheel = New ColorWheel(ColorRect, BrightnessRect, selectedRect)


        SetRGB(RGB)
        SetHSV(HSV)
        ' These Text assignments go through HandleTextChanged and HandleRGBChange, so the form
        ' starts on white with its HSV fields and wheel brought into line.
        nudRed.Text = "255"
        nudGreen.Text = "255"
        nudBlue.Text = "255"

    End Sub


    Private Sub frmMain_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Ends picking in the wheel. With changeType None, Paint draws from selectedPoint again.
        Me.myColorWheel.SetMouseUp()
        changeType = ChangeStyle.None
    End Sub

    Public Sub ProcessSelectedColour()
        ' The colour comes from FromArgb, so it is not a named colour and ToHtml gives the #RRGGBB
        ' form. White becomes "#ffffff" after LCase.
        txtValue.Text = LCase(ColorTranslator.ToHtml(CurrentSelectedColour))
    End Sub

    '
    ' Set the value of the RGB input fields.
    '
    Private Sub SetRGB(ByVal RGB As ColorHandler.RGB)
        ' The guard must wrap every assignment, or each changed field would set off
        ' HandleRGBChange partway through the update.
        isInUpdate = True
        RefreshValue(nudRed, RGB.Red)
        RefreshValue(nudBlue, RGB.Blue)
        RefreshValue(nudGreen, RGB.Green)
        isInUpdate = False
    End Sub

    '
    ' Set the value of the HSV input fields.
    '
    Private Sub SetHSV(ByVal HSV As ColorHandler.HSV)
        isInUpdate = True
        RefreshValue(nudHue, HSV.Hue)
        RefreshValue(nudSaturation, HSV.Saturation)
        RefreshValue(nudBrightness, HSV.Value)
        isInUpdate = False
    End Sub

    Private Sub HandleTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles nudRed.TextChanged, nudGreen.TextChanged, nudBlue.TextChanged, nudHue.TextChanged, nudSaturation.TextChanged, nudBrightness.TextChanged
        Dim nud As NumericUpDown = sender
        Dim val As Decimal
        ' Reading Value makes the control parse its edited text, so a typed or assigned Text takes
        ' effect and raises ValueChanged at once. Mono skips that parse for a Text assigned after
        ' the control last wrote its own text, so the text is then taken here.
        val = nud.Value
        ' The value is clamped to the control's range. With a Maximum of 255, typed text of "300"
        ' sets 255. Text that doesn't parse, or already matches Value, leaves Value as it is.
        If Decimal.TryParse(nud.Text, val) AndAlso val <> nud.Value Then
            nud.Value = Math.Min(Math.Max(val, nud.Minimum), nud.Maximum)
        End If
    End Sub

    Private Sub RefreshValue(ByVal nud As NumericUpDown, ByVal Value As Integer)
        ' Assigning only when the value differs stops ValueChanged from firing for no change.
        ' Refresh repaints the control at once.
        If nud.Value <> Value Then
            nud.Value = Value
            nud.Refresh()
        End If

    End Sub

    ' Get the current color.
    Public ReadOnly Property Color() As System.Drawing.Color
        Get
            ' Read from the wheel, not from the fields, so it can differ from
            ' CurrentSelectedColour while a field edit is still waiting for a repaint.
            Return Me.myColorWheel.Color
        End Get
    End Property

    ' Handle the color changing event.
    ' Event raised from the color wheel.
    ' sender not needed.
    Private Sub myColorWheel_ColorChanged(ByVal sender As System.Object, ByVal e As ColorChangedEventArgs) Handles myColorWheel.ColorChanged
        ' Both sets are written under isInUpdate, so changes from the wheel never reach the field
        ' handlers and leave changeType as it is.
        SetRGB(e.RGB)
        SetHSV(e.HSV)
    End Sub

    Private Sub frmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' HSV and RGB draw from the values just typed. None and MouseMove draw from the last
        ' left-button point.
        Select Case changeType
            Case ChangeStyle.HSV
                myColorWheel.Draw(e.Graphics, HSV)
            Case ChangeStyle.None, ChangeStyle.MouseMove
                myColorWheel.Draw(e.Graphics, selectedPoint)
            Case ChangeStyle.RGB
                myColorWheel.Draw(e.Graphics, RGB)
        End Select
    End Sub

    Private Sub tmrColourProcess_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrColourProcess.Tick
        ' Polling keeps txtValue up to date whichever path changed the fields, without a hook in
        ' each handler.
        ProcessSelectedColour()
    End Sub

    Private Sub mnuCopyColourValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyColourValue.Click
        CopyColourValue()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' End stops the process at once, without closing forms or raising their closing events.
        On Error Resume Next
        End
    End Sub

    Private Sub mnuContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContents.Click
        On Error Resume Next
        Dim IntHWND As System.Int32
        Dim HTMLHELPFILE As String
        IntHWND = Me.Handle.ToInt32
        ' In HTML Help syntax, "::" separates the compiled help file from the topic inside it, and
        ' the file is looked for next to the running executable.
        HTMLHELPFILE = ReturnPathFromFile(System.Reflection.Assembly.GetExecutingAssembly().Location) & "Web Palette Pro.chm::Topic Files/index.html"
        Launch_HTML_Help.HtmlHelp(IntHWND, HTMLHELPFILE, Launch_HTML_Help.HH_DISPLAY_TOPIC, 0)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        On Error Resume Next
        Dim AboutDialog As New About
        AboutDialog.ShowDialog(Me)
    End Sub

End Class
