''' <summary>
''' Plays timed reveal animations on a strip of labels, using two mask panels that open, close and
''' collapse over lblRunningText. The public starters bukaText, NextVideo and runteks each stop all
''' four timers, lay out the labels and masks, reset the shared phase flags and the delay counter,
''' then start one timer whose Tick handler advances one step per tick. tmrAwal and tmrNextVideo end
''' by moving the running text three characters per tick into lblNowPlay or lblNextPlay.
''' tmrRunningText shows the three fmData texts in turn, then resets the masks and hands the shared
''' flags to tmrRT2, which replays the texts with other mask effects and ends with a rotating
''' marquee.
''' </summary>
Public Class RunningText
    Dim teksnya As New List(Of String)
    ''' <summary>
    ''' faktor is the pixel step per tick for mask and label motion, and delay counts idle ticks
    ''' inside a phase. pembukaan and nutupDariKiri are the first two phase flags read by every tick
    ''' handler, so a starter must clear them before its timer runs. judulnya is assigned only in
    ''' bukaText, so runteks shows an empty heading until bukaText has run once.
    ''' </summary>
    Dim faktor As Integer = 50, delay As Integer = 50, pembukaan As Boolean = False, nutupDariKiri As Boolean = False, judulnya As String = ""
    ''' <summary>
    ''' These later phase flags are read by tmrRunningText and tmrRT2. Each handler tests its flags
    ''' in order, so a phase runs only once all earlier flags are True.
    ''' </summary>
    Dim loop1 As Boolean = False, loop2 As Boolean = False, loop3 As Boolean = False, loop4 As Boolean = False
    Dim delay2 As Integer = 50, delay3 As Integer = 50

    Public Sub bukaText()
        ' All timers are stopped first because they share the masks, flags and delay; two running
        ' at once would both move the masks.
        tmrNextVideo.Stop()
        tmrAwal.Stop()
        tmrRunningText.Stop()
        tmrRT2.Stop()

        Me.Opacity = 1
        ' The title is taken before tmrAwal starts consuming lblRunningText, so runteks can later
        ' show the whole heading again.
        judulnya = "Now Play : " & lblRunningText.Text
        lblNowPlay.Text = "Now Play : "
        lblNowPlay.Visible = False
        lblNowPlay.Left = 0
        lblNowPlay.Top = 0
        lblNowPlay.Width = Me.Width / 2
        lblNowPlay.Height = 30
        lblNextPlay.Text = ""
        lblNextPlay.Bounds = lblNowPlay.Bounds
        lblNextPlay.Left = lblNowPlay.Right

        lblRunningText.Visible = True
        lblRunTMAsk.Visible = False
        lblRunTMAsk.TextAlign = ContentAlignment.MiddleCenter
        lblRunningText.Left = 0
        lblRunningText.Top = lblNowPlay.Bottom
        lblRunningText.Width = Me.Width
        lblRunningText.Height = 60
        lblRunningText.ForeColor = Color.White

        ' The masks start as the left and right halves of the running label and hide it
        ' completely. With a 1000-pixel form each mask is 500 wide, and pnlMask2 starts at Left
        ' 500.
        pnlMask1.Bounds = lblRunningText.Bounds
        pnlMask1.Width = lblRunningText.Width / 2

        pnlMask2.Bounds = pnlMask1.Bounds
        pnlMask2.Left = pnlMask1.Right

        pembukaan = False
        nutupDariKiri = False
        pnlMask1.Visible = True
        pnlMask2.Visible = True
        delay = 20
        tmrAwal.Start()
    End Sub
    ''' <summary>
    ''' Uses the same layout as bukaText, but leaves lblNowPlay and judulnya alone and starts
    ''' tmrNextVideo, which fills lblNextPlay instead.
    ''' </summary>
    Public Sub NextVideo()
        tmrNextVideo.Stop()
        tmrAwal.Stop()
        tmrRunningText.Stop()
        tmrRT2.Stop()

        Me.Opacity = 1
        lblNextPlay.Text = ""
        lblRunningText.Visible = True
        lblRunTMAsk.Visible = False
        lblRunTMAsk.TextAlign = ContentAlignment.MiddleCenter
        lblRunningText.Left = 0
        lblRunningText.Top = lblNowPlay.Bottom
        lblRunningText.Width = Me.Width
        lblRunningText.Height = 60
        lblRunningText.ForeColor = Color.White

        pnlMask1.Bounds = lblRunningText.Bounds
        pnlMask1.Width = lblRunningText.Width / 2

        pnlMask2.Bounds = pnlMask1.Bounds
        pnlMask2.Left = pnlMask1.Right

        pembukaan = False
        nutupDariKiri = False
        pnlMask1.Visible = True
        pnlMask2.Visible = True
        loop1 = False
        loop2 = False
        loop3 = False
        loop4 = False
        delay = 20
        tmrNextVideo.Start()
    End Sub
    ''' <summary>
    ''' Runs three phases. Opening: each mask loses faktor per tick at its inner edge, so a gap
    ''' widens from the centre; with 500-pixel halves and faktor 50 that takes nine ticks plus one
    ''' to set the flag. Closing: the masks grow by twice faktor (50, 150, 250, 350, 450) and then
    ''' snap to exactly half, since one more doubled step would overshoot. Collapse: pnlMask1
    ''' shrinks toward its bottom edge and pnlMask2 toward its top edge, 10 pixels per tick.
    ''' </summary>
    Private Sub tmrAwal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAwal.Tick
        If pembukaan = False Then
            If pnlMask1.Width > faktor Then
                pnlMask1.Width -= faktor
                pnlMask2.Width -= faktor
                pnlMask2.Left += faktor
            Else
                pembukaan = True
            End If
        ElseIf nutupDariKiri = False Then
            If pnlMask1.Width < lblRunningText.Width / 2 - (faktor * 2) Then
                pnlMask1.Width += faktor * 2
                pnlMask2.Width += faktor * 2
                pnlMask2.Left -= faktor * 2
            Else
                pnlMask1.Width = lblRunningText.Width / 2
                pnlMask2.Width = pnlMask1.Width
                pnlMask2.Left = pnlMask1.Right
                nutupDariKiri = True
            End If
        Else
            ' From height 60, both masks reach 10 after five ticks, and the next tick hides them
            ' and starts counting down delay.
            If pnlMask1.Height > 10 Then
                pnlMask1.Height -= 10
                pnlMask1.Top += 10
            End If
            If pnlMask2.Height > 10 Then
                pnlMask2.Height -= 10
            Else
                pnlMask1.Visible = False
                pnlMask2.Visible = False
                If delay > 0 Then
                    delay -= 1
                Else
                    lblNowPlay.Visible = True
                    ' Each tick moves the first three characters from lblRunningText to the end of
                    ' lblNowPlay. With exactly three left, Right takes zero and leaves an empty
                    ' string, so the next tick takes the else branch, appends nothing and stops
                    ' the timer.
                    If lblRunningText.Text.Length > 2 Then
                        lblNowPlay.Text &= Microsoft.VisualBasic.Left(lblRunningText.Text, 3)
                        lblRunningText.Text = Microsoft.VisualBasic.Right(lblRunningText.Text, lblRunningText.Text.Length - 3)
                    Else
                        lblRunningText.Visible = False
                        lblNowPlay.Text &= lblRunningText.Text
                        tmrAwal.Stop()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same three phases as tmrAwal_Tick step for step, but fills lblNextPlay and stops
    ''' tmrNextVideo.
    ''' </summary>
    Private Sub tmrNextVideo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrNextVideo.Tick
        If pembukaan = False Then
            If pnlMask1.Width > faktor Then
                pnlMask1.Width -= faktor
                pnlMask2.Width -= faktor
                pnlMask2.Left += faktor
            Else
                pembukaan = True
            End If
        ElseIf nutupDariKiri = False Then
            If pnlMask1.Width < lblRunningText.Width / 2 - (faktor * 2) Then
                pnlMask1.Width += faktor * 2
                pnlMask2.Width += faktor * 2
                pnlMask2.Left -= faktor * 2
            Else
                pnlMask1.Width = lblRunningText.Width / 2
                pnlMask2.Width = pnlMask1.Width
                pnlMask2.Left = pnlMask1.Right
                nutupDariKiri = True
            End If
        Else
            If pnlMask1.Height > 10 Then
                pnlMask1.Height -= 10
                pnlMask1.Top += 10
            End If
            If pnlMask2.Height > 10 Then
                pnlMask2.Height -= 10
            Else
                pnlMask1.Visible = False
                pnlMask2.Visible = False
                If delay > 0 Then
                    delay -= 1
                Else
                    lblNextPlay.Visible = True
                    If lblRunningText.Text.Length > 2 Then
                        lblNextPlay.Text &= Microsoft.VisualBasic.Left(lblRunningText.Text, 3)
                        lblRunningText.Text = Microsoft.VisualBasic.Right(lblRunningText.Text, lblRunningText.Text.Length - 3)
                    Else
                        lblRunningText.Visible = False
                        lblNextPlay.Text &= lblRunningText.Text
                        tmrNextVideo.Stop()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Restarts the full text sequence. loop3 and loop4 are cleared here because tmrRunningText
    ''' never resets them before handing over to tmrRT2.
    ''' </summary>
    Public Sub runteks()
        tmrNextVideo.Stop()
        tmrAwal.Stop()
        tmrRunningText.Stop()
        tmrRT2.Stop()

        lblNextPlay.Text = ""
        lblRunningText.Visible = True
        lblRunTMAsk.Visible = False
        lblRunTMAsk.TextAlign = ContentAlignment.MiddleCenter
        lblRunningText.Left = 0
        lblRunningText.Top = lblNowPlay.Bottom
        lblRunningText.Width = Me.Width
        lblRunningText.Height = 60
        lblRunningText.ForeColor = Color.White

        pnlMask1.Bounds = lblRunningText.Bounds
        pnlMask1.Width = lblRunningText.Width / 2

        pnlMask2.Bounds = pnlMask1.Bounds
        pnlMask2.Left = pnlMask1.Right

        pembukaan = False
        nutupDariKiri = False
        pnlMask1.Visible = True
        pnlMask2.Visible = True
        delay = 20
        delay2 = 50
        delay3 = 50

        lblRunningText.Text = fmData.mnRTBox1.Text

        belumOpacity = True
        lblNowPlay.Text = judulnya
        lblNowPlay.Visible = True
        loop1 = False
        loop2 = False
        loop3 = False
        loop4 = False

        tmrRunningText.Start()
    End Sub
    ''' <summary>
    ''' The masks open, hold and close, and the second fmData text is put in while they fully cover
    ''' the label. They then collapse, and lblRunTMAsk, holding the third text, scrolls up from
    ''' below the form as the old text scrolls away. Finally the masks are reset and control passes
    ''' to tmrRT2.
    ''' </summary>
    Private Sub tmrRunningText_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRunningText.Tick
        If pembukaan = False Then
            If pnlMask1.Width > faktor Then
                pnlMask1.Width -= faktor
                pnlMask2.Width -= faktor
                pnlMask2.Left += faktor
            ElseIf delay > 0 Then
                delay -= 1
            Else
                pembukaan = True
                delay = 20
            End If
        ElseIf nutupDariKiri = False Then
            If pnlMask1.Width < lblRunningText.Width / 2 - (faktor * 2) Then
                pnlMask1.Width += faktor * 2
                pnlMask2.Width += faktor * 2
                pnlMask2.Left -= faktor * 2
            Else
                pnlMask1.Width = lblRunningText.Width / 2
                pnlMask2.Width = pnlMask1.Width
                pnlMask2.Left = pnlMask1.Right
                ' The text is swapped at the moment both halves meet, so the change is never seen.
                lblRunningText.Text = fmData.mnRTBox2.Text & "   "

                nutupDariKiri = True
                delay = 20
            End If
        ElseIf loop1 = False Then
            If pnlMask1.Height > 10 Then
                pnlMask1.Height -= 10
                pnlMask1.Top += 10
            End If
            If pnlMask2.Height > 10 Then
                pnlMask2.Height -= 10
            ElseIf delay > 0 Then
                delay -= 1
            Else
                pnlMask1.Visible = False
                pnlMask2.Visible = False
                lblRunTMAsk.Text = fmData.mnRTBox3.Text
                lblRunTMAsk.Bounds = lblRunningText.Bounds
                ' Setting Top to the form height parks lblRunTMAsk just below the visible area, so
                ' it slides in from the bottom.
                lblRunTMAsk.Top = Me.Height
                lblRunTMAsk.Visible = True

                loop1 = True
                delay = 20
            End If
        ElseIf loop2 = False Then
            ' With Top 30 and height 60, lblRunningText needs 18 ticks of 5 pixels for its bottom
            ' edge to reach 0. lblRunTMAsk is clamped once it reaches lblNowPlay.Bottom.
            If lblRunningText.Bottom > 0 Then
                lblRunningText.Top -= 5
                If lblRunTMAsk.Top > lblNowPlay.Bottom Then
                    lblRunTMAsk.Top -= 5
                Else
                    lblRunTMAsk.Top = lblNowPlay.Bottom
                    lblRunningText.Height = 60
                End If
            ElseIf delay > 0 Then
                delay -= 1
            Else
                ' Copying text and bounds back puts the new text on lblRunningText, which is the
                ' label every later phase works on.
                loop2 = True
                lblRunningText.Text = lblRunTMAsk.Text
                lblRunningText.Bounds = lblRunTMAsk.Bounds
            End If
        Else
            ' The masks restart as 1-pixel slivers at both edges of the label, ready to grow
            ' inward in tmrRT2.
            tmrRunningText.Stop()

            pembukaan = False
            nutupDariKiri = False

            pnlMask1.Left = 0
            pnlMask1.Top = lblRunningText.Top
            pnlMask1.Height = lblRunningText.Height
            pnlMask1.Width = 1

            pnlMask2.Bounds = pnlMask1.Bounds
            pnlMask2.Left = lblRunningText.Width - pnlMask2.Width

            pnlMask1.Visible = True
            pnlMask2.Visible = True

            loop1 = False
            loop2 = False
            lblRunTMAsk.Visible = False

            tmrRT2.Start()
        End If
    End Sub

    ''' <summary>
    ''' The masks first close inward and then reveal the first text through a faktor-wide window
    ''' that slides right. Half-height strips then sweep in from opposite edges to hide the swap to
    ''' the second text and retreat. A centred box grows into the full third-text label. Last, a
    ''' joined marquee slides in from the right, rotates, and is closed off by the masks.
    ''' </summary>
    Private Sub tmrRT2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRT2.Tick
        If pembukaan = False Then
            If pnlMask1.Width < lblRunningText.Width / 2 Then
                pnlMask1.Width += faktor
                pnlMask2.Left -= faktor
                pnlMask2.Width += faktor
            Else
                pembukaan = True
                lblRunningText.Text = fmData.mnRTBox1.Text
                ' After the masks meet, pnlMask2 is recut to cover everything past 2*faktor and
                ' pnlMask1 to cover the first faktor, leaving one gap. With width 1000 and faktor
                ' 50, the gap is pixels 50 to 100.
                pnlMask2.Width = lblRunningText.Width - faktor * 2
                pnlMask2.Left = lblRunningText.Left + faktor * 2
                pnlMask1.Width = faktor
                delay = 20
            End If
        ElseIf nutupDariKiri = False Then
            ' Moving pnlMask2's left edge and pnlMask1's right edge by the same step slides the
            ' gap right without changing its width. In the example above, pnlMask2 goes from 900
            ' to 50 wide in 17 ticks.
            If pnlMask2.Width > faktor Then
                pnlMask2.Width -= faktor
                pnlMask2.Left += faktor
                pnlMask1.Width += faktor
            Else
                nutupDariKiri = True
            End If
        ElseIf loop1 = False Then
            If pnlMask1.Width > faktor * 2 Then
                pnlMask1.Width -= faktor * 2
            ElseIf delay > 0 Then
                delay -= 1
            Else
                loop1 = True
                ' pnlMask1 becomes a strip on the top half at the left edge and pnlMask2 one on
                ' the bottom half at the right edge, each faktor wide.
                pnlMask1.Height = lblRunningText.Height / 2
                pnlMask1.Left = 0
                pnlMask1.Top = lblRunningText.Top
                pnlMask1.Width = faktor

                pnlMask2.Bounds = pnlMask1.Bounds
                pnlMask2.Left = lblRunningText.Width - pnlMask2.Width
                pnlMask2.Top = pnlMask1.Bottom
            End If
        ElseIf loop2 = False Then
            ' The second text is set only when the two strips together span the whole label.
            If pnlMask1.Width < lblRunningText.Width - faktor Then
                pnlMask1.Width += faktor
                pnlMask2.Left -= faktor
                pnlMask2.Width += faktor
            Else
                loop2 = True
                delay = 20
                lblRunningText.Text = fmData.mnRTBox2.Text
            End If
        ElseIf loop3 = False Then
            ' pnlMask1 keeps its right edge and retreats to the right, while pnlMask2 keeps its
            ' left edge and retreats to the left.
            If pnlMask1.Width > faktor Then
                pnlMask1.Width -= faktor
                pnlMask1.Left += faktor
                pnlMask2.Width -= faktor
            ElseIf delay > 0 Then
                delay -= 1
            Else
                loop3 = True
                lblRunTMAsk.Text = fmData.mnRTBox3.Text
                lblRunTMAsk.Width = faktor
                lblRunTMAsk.Height = 4
                lblRunTMAsk.Left = lblRunningText.Left + (lblRunningText.Width - lblRunTMAsk.Width) / 2
                lblRunTMAsk.Top = lblRunningText.Top + (lblRunningText.Height - lblRunTMAsk.Height) / 2
                delay = 20
                lblRunTMAsk.Visible = True
            End If
        ElseIf loop4 = False Then
            ' Width grows by 2*faktor while Left moves by faktor, then height grows by 8 while Top
            ' moves by 4, so the box stays centred as it grows.
            If lblRunTMAsk.Width < lblRunningText.Width - faktor * 2 Then
                lblRunTMAsk.Width += faktor * 2
                lblRunTMAsk.Left -= faktor
            ElseIf lblRunTMAsk.Height < lblRunningText.Height - 8 Then
                lblRunTMAsk.Height += 8
                lblRunTMAsk.Top -= 4
            Else
                lblRunTMAsk.Top = lblNowPlay.Bottom
                lblRunTMAsk.Height = 60

                If delay > 0 Then
                    delay -= 1
                Else
                    loop4 = True
                    lblRunningText.Text = lblRunTMAsk.Text
                    lblRunningText.Bounds = lblRunTMAsk.Bounds
                    ' The joined text always holds at least three spaces, so the one-character
                    ' rotation below never works on an empty string.
                    lblRunTMAsk.Text = fmData.mnRTBox1.Text & " " & fmData.mnRTBox2.Text & " " & fmData.mnRTBox3.Text & " "
                    lblRunTMAsk.TextAlign = ContentAlignment.MiddleLeft
                    ' Only faktor pixels of the marquee show at the right edge at first, and delay
                    ' 350 sets how long it rotates.
                    lblRunTMAsk.Left = Me.Width - faktor
                    delay = 350
                    pnlMask1.Left = 0
                    pnlMask1.Width = 1
                    pnlMask1.Height = lblRunningText.Height
                    pnlMask1.Top = lblRunningText.Top
                    pnlMask2.Bounds = pnlMask1.Bounds
                    pnlMask2.Left = Me.Width - pnlMask2.Width
                    pnlMask1.Visible = True
                    pnlMask2.Visible = True
                End If
            End If
        Else
            If lblRunTMAsk.Left > 0 + faktor Then
                lblRunTMAsk.Left -= faktor
            ElseIf delay > 0 Then
                delay -= 1
                ' On every third tick the first character moves to the end. 350 ticks leave delay
                ' at 348, 345 … 0, which gives 117 rotations.
                If delay Mod 3 = 0 Then lblRunTMAsk.Text = Microsoft.VisualBasic.Right(lblRunTMAsk.Text, lblRunTMAsk.Text.Length - 1) & Microsoft.VisualBasic.Left(lblRunTMAsk.Text, 1)
            Else
                ' The masks then close inward by 2*faktor per tick, and the timer stops with both
                ' labels hidden.
                If pnlMask1.Width < lblRunningText.Width / 2 Then
                    pnlMask1.Width += faktor * 2
                    pnlMask2.Left -= faktor * 2
                    pnlMask2.Width += faktor * 2
                Else
                    tmrRT2.Stop()
                    lblRunningText.Visible = False
                    lblRunTMAsk.Visible = False
                End If
            End If
        End If
    End Sub
    Dim belumOpacity As Boolean = True
    Private Sub lblRunningText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRunningText.TextChanged
        ' Upper-casing inside TextChanged applies to every assignment, including the slices and
        ' joins made by the timers.
        lblRunningText.Text = lblRunningText.Text.ToUpper
    End Sub
    Private Sub lblNowPlay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNowPlay.TextChanged
        lblNowPlay.Text = lblNowPlay.Text.ToUpper
    End Sub
    Private Sub lblNextPlay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNextPlay.TextChanged
        lblNextPlay.Text = lblNextPlay.Text.ToUpper
    End Sub
    Private Sub lblRunTMAsk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRunTMAsk.TextChanged
        lblRunTMAsk.Text = lblRunTMAsk.Text.ToUpper
    End Sub

    Private Sub RunningText_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' After tembusMouse runs on the form, the layout matches the one bukaText sets up.
        tembusMouse(Me)
        lblNowPlay.Text = ""
        lblNowPlay.Left = 0
        lblNowPlay.Top = 0
        lblNowPlay.Width = Me.Width / 2
        lblNowPlay.Height = 30
        lblNextPlay.Text = ""
        lblNextPlay.Bounds = lblNowPlay.Bounds
        lblNextPlay.Left = lblNowPlay.Right

        lblRunningText.Left = 0
        lblRunningText.Top = lblNowPlay.Bottom
        lblRunningText.Width = Me.Width
        lblRunningText.Height = 60

        pnlMask1.Bounds = lblRunningText.Bounds
        pnlMask1.Width = lblRunningText.Width / 2

        pnlMask2.Bounds = pnlMask1.Bounds
        pnlMask2.Left = pnlMask1.Right

        ' The font family name and style code come from fixed rows of the configuration table. Any
        ' style code other than the four listed gives Regular.
        Dim fontFamStr As String = Background.cfg.dtConfig.Rows(40).Item(1).ToString
        Dim ukuran As Single = CShort(fmData.Width / 70)
        ' The base size follows the form width: 1/80 below 1000 pixels, 1/70 otherwise. A
        ' 1400-pixel form gives 20, so the top labels get 13 points and the running labels 40.
        If Me.Width < 1000 Then
            ukuran = CShort(Me.Width / 80)
        Else
            ukuran = CShort(Me.Width / 70)
        End If

        Dim fontFam As New FontFamily(fontFamStr)
        Dim fontSt As FontStyle

        Select Case Background.cfg.dtConfig.Rows(41).Item(1).ToString
            Case "0"
                fontSt = FontStyle.Bold
            Case "1"
                fontSt = FontStyle.Italic
            Case "3"
                fontSt = FontStyle.Strikeout
            Case "4"
                fontSt = FontStyle.Underline
            Case Else
                fontSt = FontStyle.Regular
        End Select

        ' The configured style is used only if the family has it; otherwise the code falls back to
        ' Bold, then Regular, and Italic last.
        Dim fntsms As New Font(fontFamStr, ukuran * 0.65, IIf(fontFam.IsStyleAvailable(fontSt), fontSt, IIf(fontFam.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fontFam.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
        lblNowPlay.Font = fntsms
        lblNextPlay.Font = fntsms

        fntsms = New Font(fontFamStr, ukuran * 2, IIf(fontFam.IsStyleAvailable(fontSt), fontSt, IIf(fontFam.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fontFam.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
        lblRunningText.Font = fntsms
        lblRunTMAsk.Font = fntsms

        teksnya.Add("JALDALIA - KARAOKE GRATIS SEPUASNYA")
        teksnya.Add("DOWNLOAD UPDATE LAGU KARAOKE TERBARU")
        teksnya.Add(fmData.mnRTBox3.Text)
        teksnya.Add("PAKET KARAOKE HARGA MULAI DARI RP. 350.000,-")
        teksnya.Add("PAKET KARAOKE HARGA MULAI DARI RP. 350.000,-")

        Opacity = 1
    End Sub
End Class
