''' <summary>
''' Lets a user drive a media player control from a Windows form. Buttons, combo boxes, check boxes
''' and track bars each pass one user action to VideoPlayer1. The player's OnPlaying event sends the
''' current position back into TrackBar1 and the position text boxes. Load sizes TrackBar1 from the
''' player's slider range and fills the rate, font and size lists, and browsing loads a file and
''' fills the media info boxes. Play acts only when the file name box holds text, and Stop resets
''' both the track bar and the player's slider to zero so the two stay in step.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The track bar uses the player's own slider range, so its values can be passed straight
        ' to SetSliderPosition. If the maximum were 1000, a large step would be 100 and a small
        ' step 10; each quotient is a Double converted to the integer property.
        TrackBar1.Maximum = VideoPlayer1.GetSliderMax()
        TrackBar1.LargeChange = VideoPlayer1.GetSliderMax() / 10
        TrackBar1.SmallChange = VideoPlayer1.GetSliderMax() / 100

        cboPlayRate.Items.Add("0.5x")
        cboPlayRate.Items.Add("1x")
        cboPlayRate.Items.Add("2x")
        ' Setting SelectedIndex in code raises SelectedIndexChanged, so selecting "1x" also calls
        ' SetPlaybackRate(1).
        cboPlayRate.SelectedIndex = 1

        cboFontName.Items.Add("Arial")
        cboFontName.Items.Add("Arial Black")
        cboFontName.Items.Add("Courier")
        cboFontName.Items.Add("Courier New")
        cboFontName.Items.Add("Impact")
        cboFontName.Items.Add("Tahoma")
        cboFontName.Items.Add("Times New Roman")

        ' Index 1 is "Arial Black", so the change handler has already sent this font before the
        ' explicit call below repeats it.
        cboFontName.SelectedIndex = 1
        VideoPlayer1.SetFontName("Arial Black")

        cboFontSize.Items.Add("10")
        cboFontSize.Items.Add("12")
        cboFontSize.Items.Add("14")
        cboFontSize.Items.Add("18")
        cboFontSize.Items.Add("20")
        cboFontSize.Items.Add("24")
        cboFontSize.Items.Add("30")
        ' Index 1 is "12", which matches the size sent to the player on the next line.
        cboFontSize.SelectedIndex = 1

        VideoPlayer1.SetFontSize("12")

        ' Overlay text starts blue; the Draw Text button later switches it to red.
        VideoPlayer1.SetFontColor(RGB(0, 0, 255))

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click

        OpenFileDialog1.Filter = "All Media Types|*.avi;*.mpg;*.mpeg;*.wmv;*.mov;*.mp4;*.3gp;*.rm;*.rmvb;*.dat;*.asf|AVI Files (*.avi)|*.avi|MPEG Files (*.mpg;*.mpeg)|*.mpg;*.mpeg|VCD Files (*.dat;*.DAT)|*.dat;*.DAT|WMV Files (*.wmv;*asf)|*.wmv;*.asf|QT Files (*.mov,*.mp4)|*.mov;*.mp4|3GP Files (*.3gp)|*.3gp|RM Files (*.rm;*.rmvb)|*.rm;*.rmvb|All Files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' Leaves without touching the player if the dialog somehow returns no file name.
            If Len(OpenFileDialog1.FileName) = 0 Then
                Exit Sub
            End If

            txtFileName.Text = OpenFileDialog1.FileName
            ' The file is loaded first because duration, frame size, volume and balance are read
            ' from the loaded media.
            VideoPlayer1.LoadMediaFile(txtFileName.Text)

            txtTotDur1.Text = VideoPlayer1.GetDurationHHMMSS()
            txtTotDur2.Text = VideoPlayer1.GetDuration()
            txtWidth.Text = VideoPlayer1.GetVideoWidth()
            txtHeight.Text = VideoPlayer1.GetVideoHeight()
            txtSound.Text = VideoPlayer1.GetAudioVolume()
            txtAudioBalance.Text = VideoPlayer1.GetAudioBalance()
        End If
    End Sub

    Private Sub cmdPLAY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPLAY.Click
        If txtFileName.Text <> "" Then
            VideoPlayer1.Play()
            ' The aspect ratio is applied after Play so that it follows the check box each time
            ' playback starts.
            If chkAspectRatio.Checked = True Then
                VideoPlayer1.XAspectRatio = True
            Else
                VideoPlayer1.XAspectRatio = False
            End If

            ' Left and top come from text boxes and are passed as entered.
            VideoPlayer1.SetText(txtText.Text, txtTextLeft.Text, txtTextTop.Text)
        End If
    End Sub

    Private Sub cmdPAUSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPAUSE.Click
        VideoPlayer1.Pause()
    End Sub

    Private Sub cmdSTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSTOP.Click
        VideoPlayer1.Stop()
        ' The track bar and the player's slider are both zeroed, so the next OnPlaying update
        ' starts from the beginning.
        TrackBar1.Value = 0
        VideoPlayer1.SetSliderPosition(0)
    End Sub

    Private Sub cmdCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapture.Click
        Try
            ' The snapshot is written to a fixed path, so each capture replaces the previous one.
            VideoPlayer1.GetCurrentImage("c:\x360image.bmp")
            MsgBox("Image save as c:\x360image.bmp")
        Catch ex As System.Runtime.InteropServices.COMException
            ' A failed capture writes no file, so the box shows the control's error instead.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboPlayRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPlayRate.SelectedIndexChanged

        ' Matches on the displayed text, so any text other than the three listed leaves the rate
        ' unchanged.
        Select Case cboPlayRate.Text
            Case "0.5x"
                VideoPlayer1.SetPlaybackRate(0.5)
            Case "1x"
                VideoPlayer1.SetPlaybackRate(1)
            Case "2x"
                VideoPlayer1.SetPlaybackRate(2)
        End Select


    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ' The same value is shown in the box and sent to the player, keeping the display and the
        ' volume in step.
        txtSound.Text = TrackBar2.Value
        VideoPlayer1.SetAudioVolume(TrackBar2.Value)

    End Sub


    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        VideoPlayer1.SetAudioBalance(TrackBar3.Value)
        txtAudioBalance.Text = TrackBar3.Value
    End Sub

    Private Sub cmdSetCurPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCurPos.Click
        ' The position is sent as the raw text typed into the box.
        VideoPlayer1.SetPosition(txtSetCurPos.Text)
    End Sub


    Private Sub cmdDrawText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDrawText.Click
        ' This overrides the blue set at load, so text drawn from here on is red.
        VideoPlayer1.SetFontColor(RGB(255, 0, 0))
        VideoPlayer1.SetText(txtText.Text, txtTextLeft.Text, txtTextTop.Text)
    End Sub

    Private Sub cmdFlip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFlip.Click
        VideoPlayer1.FlipEffect()
    End Sub

    Private Sub cmdMirror_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMirror.Click
        VideoPlayer1.MirrorEffect()
    End Sub

    Private Sub cmdSlide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSlide.Click
        ' The speed is set before the effect starts, so this slide runs at 300.
        VideoPlayer1.XEffectSpeed = 300
        VideoPlayer1.SlideEffect()
    End Sub

    Private Sub cmdStrobe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStrobe.Click
        VideoPlayer1.StrobeEffect()
    End Sub

    Private Sub cmdDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisable.Click
        VideoPlayer1.DisableText()
    End Sub

    Private Sub cboFontName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFontName.SelectedIndexChanged
        VideoPlayer1.SetFontName(cboFontName.Items(cboFontName.SelectedIndex))
    End Sub

    Private Sub cboFontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFontSize.SelectedIndexChanged
        ' Val turns the item text, such as "12", into a number before it is sent.
        VideoPlayer1.SetFontSize(Val(cboFontSize.Items(cboFontSize.SelectedIndex)))
    End Sub


    Private Sub VideoPlayer1_OnPlaying(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer1.OnPlaying
        ' Each playing update copies the player's slider position into TrackBar1, whose range was
        ' set from the same slider maximum at load.
        TrackBar1.Value = VideoPlayer1.GetSliderPosition()
        txtCurPos1.Text = VideoPlayer1.GetPositionHHMMSS()
        txtCurPos2.Text = VideoPlayer1.GetPosition()
    End Sub

    Private Sub chkAspectRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAspectRatio.Click
        ' The player's flag follows the box's Checked state on each click.
        If chkAspectRatio.Checked = True Then
            VideoPlayer1.XAspectRatio = True
        Else
            VideoPlayer1.XAspectRatio = False
        End If
    End Sub

    Private Sub chkLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoop.Click
        If chkLoop.Checked = True Then
            VideoPlayer1.XLoop = True
        Else
            VideoPlayer1.XLoop = False
        End If
    End Sub


    Private Sub chkMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMute.Click
        If chkMute.Checked = True Then
            VideoPlayer1.XMute = True
        Else
            VideoPlayer1.XMute = False
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Dragging sends the value back to the player; later OnPlaying updates then continue from
        ' the new position.
        VideoPlayer1.SetSliderPosition(TrackBar1.Value)
    End Sub


End Class
