Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports AxVideoPlayerLib
Imports Xunit

' Each test drives Form1 as a person would, on the real wrapper and the control's stand-in.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The tests expect the form's capture box to name this path, and Capture reads the frame back
    ''' from it.
    ''' </summary>
    Private Const CapturePath As String = "c:\x360image.bmp"
    Private Const SavedMessage As String = "Image save as " & CapturePath
    ''' <summary>
    ''' Resolved against the working directory when the test object is built, so the clip must sit
    ''' beside the test run.
    ''' </summary>
    Private ReadOnly clip As String = Path.GetFullPath("clip.mp4")
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a fresh form that
    ''' Dispose then releases.
    ''' </summary>
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Showing the form creates its window and raises Load, which the first test checks.
        form.Show()
        ' Clears a capture left by an earlier run, so the no-video capture test can assert that no
        ' file appears.
        File.Delete(CapturePath)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers too and takes the first match. A name with no match fails the
        ' test with an index error.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private ReadOnly Property Player As AxVideoPlayer
        Get
            Return Find(Of AxVideoPlayer)("VideoPlayer1")
        End Get
    End Property

    Private Sub Click(name As String)
        Dim control = Find(Of Control)(name)
        If TypeOf control Is Button Then
            ' PerformClick raises Click as a user click would.
            CType(control, Button).PerformClick()
        Else
            ' A check box has no PerformClick: OnClick toggles it and raises Click, as a mouse click does.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        End If
    End Sub

    Private Sub Scroll(name As String, value As Integer)
        Dim bar = Find(Of TrackBar)(name)
        ' Setting Value raises ValueChanged but not Scroll. The reflected OnScroll call raises
        ' Scroll as dragging does. A value outside Minimum to Maximum throws first.
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    Private Sub Pump(milliseconds As Integer)
        Dim clock = Stopwatch.StartNew()
        ' Keeps the message loop running so the form's timers tick and playback moves. The short
        ' sleep stops the loop from spinning hot.
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ' Clicks the button while a timer answers the modal dialog it opens.
    Private Sub ClickAndAnswer(button As String, answer As Action(Of Form))
        ' A forms timer ticks on the UI thread, and the modal dialog's own message loop runs it
        ' while Click below is still blocked.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' Copied first because answer may close a form while the loop runs. Any open form
                ' other than the main one is taken as the dialog.
                For Each dialog As Form In New ArrayList(Application.OpenForms)
                    If dialog IsNot form Then
                        timer.Stop()
                        answer(dialog)
                    End If
                Next
            End Sub
        timer.Start()
        Click(button)
        ' Click returns only once the dialog has closed, so the timer is no longer needed.
        timer.Dispose()
    End Sub

    Private Sub OpenClip()
        ClickAndAnswer("cmdBrowse",
            Sub(dialog)
                For Each box In dialog.Controls.OfType(Of ComboBox)()
                    ' The editable combo box holds the file name, so the clip's full path is typed
                    ' there before the dialog's accept button is clicked.
                    If box.DropDownStyle = ComboBoxStyle.DropDown Then box.Text = clip
                Next
                CType(dialog.AcceptButton, Button).PerformClick()
            End Sub)
    End Sub

    Private Function Position() As Double
        ' Parsing uses the current culture and throws on an empty box.
        Return Double.Parse(Find(Of TextBox)("txtCurPos2").Text)
    End Function

    ' Clicks Capture Image and returns the text of the box it opens, which Mono draws instead of putting in a control.
    Private Function CaptureMessage() As String
        Dim message As String = Nothing
        ClickAndAnswer("cmdCapture",
            Sub(box)
                ' If the box type lacks this field, GetField returns Nothing and the call throws.
                ' Closing the box lets Click return.
                message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.Close()
            End Sub)
        ' Stays Nothing if no box opened before Click returned.
        Return message
    End Function

    Private Function Capture() As Bitmap
        Assert.Equal(SavedMessage, CaptureMessage())
        ' A Bitmap loaded from a file keeps that file locked. Copying it and disposing the loaded
        ' one frees the path for the next capture. The caller owns the copy.
        Using file As New Bitmap(CapturePath)
            Return New Bitmap(file)
        End Using
    End Function

    ' The points of the frame where the chosen channel is bright and well above the other two.
    Private Shared Function Points(frame As Bitmap, colour As Func(Of Color, Integer)) As List(Of Point)
        Dim found As New List(Of Point)
        For y = 0 To frame.Height - 1
            For x = 0 To frame.Width - 1
                Dim pixel = frame.GetPixel(x, y)
                ' CInt widens the sum, because Byte plus Byte stays Byte and would overflow. Pure
                ' blue (0,0,255) passes: 255 > 2*(0+0+255-255) = 0. White fails: 255 > 2*510 is
                ' false.
                If colour(pixel) > 100 AndAlso colour(pixel) > 2 * (CInt(pixel.R) + pixel.G + pixel.B - colour(pixel)) Then found.Add(New Point(x, y))
            Next
        Next
        Return found
    End Function

    Private Shared ReadOnly Blue As Func(Of Color, Integer) = Function(c) c.B
    Private Shared ReadOnly Red As Func(Of Color, Integer) = Function(c) c.R
    ''' <summary>
    ''' Lit tests the strongest channel, so it finds strongly coloured points of any hue but not
    ''' grey or white.
    ''' </summary>
    Private Shared ReadOnly Lit As Func(Of Color, Integer) = Function(c) Math.Max(c.R, Math.Max(c.G, c.B))

    <Fact>
    Public Sub StartFillsTheListsAndThePositionBar()
        Assert.Equal("1x", Find(Of ComboBox)("cboPlayRate").Text)
        Assert.Equal("Arial Black", Find(Of ComboBox)("cboFontName").Text)
        Assert.Equal("12", Find(Of ComboBox)("cboFontSize").Text)
        Dim bar = Find(Of TrackBar)("TrackBar1")
        ' For a ten-second clip, a 0 to 1000 bar gives 100 steps per second, which the seek and
        ' play tests rely on.
        Assert.Equal(1000, bar.Maximum)
        Assert.Equal(100, bar.LargeChange)
        Assert.Equal(10, bar.SmallChange)
    End Sub

    <Fact>
    Public Sub BrowseLoadsTheChosenFileAndCancelLoadsNothing()
        ' Cancelling must leave the file name and duration boxes empty.
        ClickAndAnswer("cmdBrowse", Sub(dialog) CType(dialog.CancelButton, Button).PerformClick())
        Assert.Equal("", Find(Of TextBox)("txtFileName").Text)
        Assert.Equal("", Find(Of TextBox)("txtTotDur1").Text)

        OpenClip()
        Assert.Equal(clip, Find(Of TextBox)("txtFileName").Text)
        ' The test clip must be ten seconds long at 64 by 48.
        Assert.Equal("00:00:10", Find(Of TextBox)("txtTotDur1").Text)
        Assert.Equal(10, Double.Parse(Find(Of TextBox)("txtTotDur2").Text), 1)
        Assert.Equal("64", Find(Of TextBox)("txtWidth").Text)
        Assert.Equal("48", Find(Of TextBox)("txtHeight").Text)
        Assert.Equal("100", Find(Of TextBox)("txtSound").Text)
        Assert.Equal("0", Find(Of TextBox)("txtAudioBalance").Text)
    End Sub

    <Fact>
    Public Sub PlayMovesThePositionPauseHoldsItStopReturnsTheBar()
        Click("cmdPLAY")
        Pump(300)
        ' With no file loaded, Play leaves the position empty and the aspect flag unset.
        Assert.Equal("", Find(Of TextBox)("txtCurPos2").Text)
        Assert.False(Player.XAspectRatio)

        OpenClip()
        Click("cmdPLAY")
        Assert.True(Player.XAspectRatio)
        ' 1300 ms leaves margin for the second counter to read one second.
        Pump(1300)
        Assert.Equal("00:00:01", Find(Of TextBox)("txtCurPos1").Text)
        Assert.InRange(Position(), 1.0, 2.0)
        Dim bar = Find(Of TrackBar)("TrackBar1")
        Assert.InRange(bar.Value, 100, 200)

        Click("cmdPAUSE")
        Dim held = Position()
        Pump(300)
        ' An exact match: while paused, the position must not move at all.
        Assert.Equal(held, Position())

        Click("cmdSTOP")
        Assert.Equal(0, bar.Value)
        Assert.Equal(0, Player.GetPosition())
    End Sub

    <Fact>
    Public Sub GoAndThePositionBarSeek()
        OpenClip()
        Find(Of TextBox)("txtSetCurPos").Text = "7"
        Click("cmdSetCurPos")
        Click("cmdPLAY")
        Pump(200)
        Assert.Equal("00:00:07", Find(Of TextBox)("txtCurPos1").Text)

        ' 300 on the bar is 3.0 s. The upper bound of 3.5 allows for the 200 ms of play that
        ' follows.
        Scroll("TrackBar1", 300)
        Pump(200)
        Assert.InRange(Position(), 3.0, 3.5)
    End Sub

    <Fact>
    Public Sub TwiceTheRateMovesTwiceAsFar()
        OpenClip()
        ' Each call sets the rate, stops to return to zero, plays for one second and reads how far
        ' playback got.
        Dim distance = Function(index As Integer)
                           Find(Of ComboBox)("cboPlayRate").SelectedIndex = index
                           Click("cmdSTOP")
                           Click("cmdPLAY")
                           Pump(1000)
                           Return Position()
                       End Function
        Dim once = distance(1)
        ' The wide range allows for timing jitter in a one-second run.
        Assert.InRange(distance(2) / once, 1.6, 2.4)
    End Sub

    <Fact>
    Public Sub SoundBarsAndCheckBoxesReachTheControl()
        Scroll("TrackBar2", 40)
        Assert.Equal("40", Find(Of TextBox)("txtSound").Text)
        Assert.Equal(40, Player.GetAudioVolume())

        Scroll("TrackBar3", -5000)
        Assert.Equal("-5000", Find(Of TextBox)("txtAudioBalance").Text)
        Assert.Equal(-5000, Player.GetAudioBalance())

        Click("chkMute")
        Assert.True(Player.XMute)
        Click("chkMute")
        Assert.False(Player.XMute)

        ' The flag is set directly first, so the check shows the click changed it rather than
        ' leaving the default.
        Player.XAspectRatio = True
        Click("chkAspectRatio")
        Assert.False(Player.XAspectRatio)
    End Sub

    <Fact>
    Public Sub RepeatStartsAgainAndWithoutItPlaybackEnds()
        OpenClip()
        Click("chkLoop")
        ' Seeking to 9.8 s leaves 0.2 s before the end, so after 600 ms a looping clip should have
        ' wrapped to near zero.
        Find(Of TextBox)("txtSetCurPos").Text = "9.8"
        Click("cmdSetCurPos")
        Click("cmdPLAY")
        Pump(600)
        Assert.InRange(Position(), 0.0, 0.6)

        Click("chkLoop")
        ' The text box still holds 9.8, so this seeks near the end again with looping off.
        Click("cmdSetCurPos")
        Pump(600)
        ' The precision argument rounds both values to one decimal, so 9.96 counts as 10.
        Assert.Equal(10, Position(), 1)
        Assert.Equal(1000, Find(Of TrackBar)("TrackBar1").Value)
        Pump(200)
        ' Playback must stay at the end rather than wrap.
        Assert.Equal(10, Player.GetPosition(), 1)
    End Sub

    <Fact>
    Public Sub CaptureWritesTheFrameWithTheTextInBlueAtLeftTop()
        ' With no video loaded there is no frame: the box tells of the failure, not of a saved file.
        Dim message = CaptureMessage()
        ' A box must still open, or the message would stay Nothing.
        Assert.NotNull(message)
        Assert.NotEqual(SavedMessage, message)
        Assert.False(File.Exists(CapturePath))

        OpenClip()
        Find(Of TextBox)("txtTextLeft").Text = "20"
        Find(Of TextBox)("txtTextTop").Text = "16"
        Click("cmdPLAY")
        Click("cmdPAUSE")
        Using frame = Capture()
            Assert.Equal(New Size(64, 48), frame.Size)
            Dim text = Points(frame, Blue)
            Assert.NotEmpty(text)
            ' Every blue point must lie right of and below the offsets 20 and 16.
            Assert.True(text.All(Function(p) p.X >= 20 AndAlso p.Y >= 16))
            ' Every blue point also counts as lit, so equal counts mean nothing but the blue text
            ' is strongly coloured.
            Assert.Equal(text.Count, Points(frame, Lit).Count)
        End Using
    End Sub

    <Fact>
    Public Sub DrawTextRedrawsInRedTurnsWithTheEffectsAndIsDisabled()
        OpenClip()
        Find(Of TextBox)("txtTextTop").Text = "8"
        Click("cmdDrawText")
        Dim plain = Capture()
        Assert.NotEmpty(Points(plain, Red))
        ' Drawn text must show in red, with no blue text left.
        Assert.Empty(Points(plain, Blue))

        Click("cmdFlip")
        Using flipped = Capture()
            ' A flip of the 48-row frame maps row y to 47 - y.
            Assert.True(Points(plain, Red).All(Function(p) flipped.GetPixel(p.X, 47 - p.Y) = plain.GetPixel(p.X, p.Y)))
        End Using
        Click("cmdFlip")
        Click("cmdMirror")
        Using mirrored = Capture()
            ' A mirror of the 64-column frame maps column x to 63 - x.
            Assert.True(Points(plain, Red).All(Function(p) mirrored.GetPixel(63 - p.X, p.Y) = plain.GetPixel(p.X, p.Y)))
        End Using
        Click("cmdMirror")

        Click("cmdSlide")
        Assert.Equal(300, Player.XEffectSpeed)
        Click("cmdStrobe")
        Click("cmdDisable")
        Using hidden = Capture()
            ' After Disable, no strongly coloured point may remain.
            Assert.Empty(Points(hidden, Lit))
        End Using
        plain.Dispose()
    End Sub

    <Fact>
    Public Sub FontAndSizeListsReachTheControl()
        OpenClip()
        Click("cmdPLAY")
        Dim arialBlack = Capture()
        Find(Of ComboBox)("cboFontName").SelectedItem = "Courier New"
        Click("cmdPLAY")
        Dim courier = Capture()
        ' List equality compares the points in order, so a different font must change the drawn
        ' shape.
        Assert.NotEqual(Points(arialBlack, Blue), Points(courier, Blue))
        ' The same font stands more than half as tall again at 30 as at 12, whichever font the name maps to.
        Find(Of ComboBox)("cboFontSize").SelectedItem = "30"
        Click("cmdPLAY")
        Using large = Capture()
            Assert.True(Height(large) > Height(courier) * 3 / 2)
        End Using
        arialBlack.Dispose()
        courier.Dispose()
    End Sub

    ' The rows from the text's top to its foot.
    Private Shared Function Height(frame As Bitmap) As Integer
        Dim text = Points(frame, Blue)
        ' Max and Min throw on an empty list, so a frame without blue text fails the test here.
        Return text.Max(Function(p) p.Y) - text.Min(Function(p) p.Y)
    End Function
End Class
