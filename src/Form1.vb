''' <summary>
''' Plays a timed picture-and-phrase round in a Windows Forms window. Each click on Button1 picks a
''' random number from 1 to 5, then steps PictureBox1 through image resources _1 to _25 while
''' TextBox1 cycles through five fixed phrases, with the number choosing the starting phrase and so
''' the last one shown. The round runs synchronously on the UI thread, pausing 1550 ms between
''' images and pumping messages with Application.DoEvents so the window repaints and can still be
''' closed. The roundRunning flag is shared by the click handler and the FormClosed handler: it
''' blocks nested rounds and tells FormClosed whether the close came from inside a round. Form1_Load
''' only fits the window to its screen and sets the z-order of two picture boxes.
''' </summary>
Public Class Form1
    ''' <summary>True while Button1_Click plays a round.</summary>
    Private roundRunning As Boolean

    ''' <summary>
    ''' This runs one whole round on the UI thread and returns only after the last petal, or as soon
    ''' as the window is closed. The five If blocks test the same value, so exactly one of them runs
    ''' per click.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A click that arrives while a round is playing starts no second round.
        If roundRunning Then Return
        ' Set before the first DoEvents call, because each DoEvents can dispatch a queued Button1
        ' click back into this same handler, and the flag makes that nested call return at once.
        ' The flag goes back to False only at the end of the method, so it is still True whenever
        ' a close is processed inside one of the round's DoEvents calls, which is the state
        ' Form1_FormClosed tests.
        roundRunning = True
        ' Randomize seeds Rnd from the system timer; without it Rnd returns the same sequence on
        ' every launch, so the first click of each run would always pick the same generator value.
        Randomize()
        ' Rnd returns a Single in [0, 1), so 5 * Rnd() lies in [0, 5), adding 1 gives [1, 6), and
        ' Int floors that to a whole number from 1 to 5, each equally likely. Example: Rnd() =
        ' 0.73 gives 3.65 + 1 = 4.65, and Int gives 4, which runs the block tested against 4.
        Dim generator As Integer = Int((5 * Rnd()) + 1)

        ' The five phrases repeat in the order "Un peu.", "Beaucoup.", "Passionnément.", "À la
        ' folie.", "Pas du tout."; generator 1 starts that cycle at "Un peu." on image _2. Images
        ' _2 to _25 give 24 phrase updates, so the last is 23 steps after the first, and 23 mod 5
        ' = 3 puts it three places on from the start, here "À la folie." on _25. Each block starts
        ' at a different place in the same cycle, so each ends on a different phrase.
        If (generator = 1) Then
            ' Image _1 is shown without touching TextBox1, so for the first 1550 ms the box still
            ' holds whatever it showed before, which after an earlier round is that round's last
            ' phrase.
            PictureBox1.Image = My.Resources._1
            ' Pumps messages so image _1 paints before the blocking wait; this is the first point
            ' in the round where a queued close or click is handled.
            Application.DoEvents()
            ' A close handled inside the DoEvents above disposes the form; returning here stops
            ' the round before it waits again or writes to any more controls. roundRunning is left
            ' True on this path.
            If IsDisposed Then Return
            ' Wait blocks the UI thread for the full 1550 ms: nothing repaints and input only
            ' queues until the next DoEvents. With 24 such waits per round, a full round lasts
            ' about 24 × 1550 = 37200 ms, roughly 37 seconds, plus drawing time.
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._2
            TextBox1.Text = "Un peu."
            ' Wait blocks the UI thread, so DoEvents must run before it. Without it the new image
            ' and text would not paint until the whole sequence ended. DoEvents also handles
            ' queued input: a click on Button1 returns at once through roundRunning, and closing
            ' the window disposes the form, which ends the round at the next IsDisposed check.
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            ' Only this block pumps messages and checks IsDisposed a second time after this wait,
            ' before image _3, so a close requested during this wait ends the round before _3 is
            ' set rather than one step later.
            Application.DoEvents()
            If IsDisposed Then Return
            PictureBox1.Image = My.Resources._3
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._4
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._5
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._6
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._7
            ' Image _7 repeats the phrase of _2 because the text follows a five-step cycle: image
            ' _k shows the phrase (k − 2) mod 5 places after the block's starting one, so _12, _17
            ' and _22 also show "Un peu." in this block.
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._8
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._9
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._10
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._11
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._12
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._13
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._14
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._15
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._16
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._17
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._18
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._19
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._20
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._21
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._22
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._23
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._24
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._25
            ' Last step of the block: no wait or DoEvents follows, so this image and phrase stay
            ' on screen after the method returns, until the next round replaces them.
            TextBox1.Text = "À la folie."
        End If

        ' Generator 2 starts at "Pas du tout.", the fifth phrase, so the cycle wraps at once and
        ' _3 shows "Un peu.". Three places on from the start, the round ends on "Passionnément."
        ' at _25.
        If (generator = 2) Then
            PictureBox1.Image = My.Resources._1
            Application.DoEvents()
            If IsDisposed Then Return
            ' Same pacing as every step of every block: set the image and phrase, pump messages,
            ' check for disposal, then wait, so each new image and phrase stays visible for the
            ' whole 1550 ms before the next replaces it.
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._2
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._3
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._4
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._5
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._6
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._7
            ' Image _7 shows "Pas du tout." again, five images after _2, matching the (k − 2) mod
            ' 5 rule for this block's starting phrase.
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._8
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._9
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._10
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._11
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._12
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._13
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._14
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._15
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._16
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._17
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._18
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._19
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._20
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._21
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._22
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._23
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._24
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._25
            ' Ends on "Passionnément.": starting phrase index 4, plus 3, is 7, and 7 mod 5 = 2,
            ' the third phrase of the cycle.
            TextBox1.Text = "Passionnément."
        End If

        ' Generator 3 starts at "Beaucoup."; index 1 plus 3 is 4, so the round ends on "Pas du
        ' tout." at _25, the only block whose last phrase is that one.
        If (generator = 3) Then
            PictureBox1.Image = My.Resources._1
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._2
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._3
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._4
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._5
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._6
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            ' Five images after _2, so the phrase comes back round to "Beaucoup.", as it does
            ' again at _12, _17 and _22.
            PictureBox1.Image = My.Resources._7
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._8
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._9
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._10
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._11
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._12
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._13
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._14
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._15
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._16
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._17
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._18
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._19
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._20
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._21
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._22
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._23
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._24
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._25
            ' Last step for generator 3; the round ends here and control falls through the two
            ' remaining If tests to the flag reset.
            TextBox1.Text = "Pas du tout."
        End If

        ' Generator 4 starts at "Passionnément."; index 2 plus 3 is 5, which wraps to 0, so the
        ' round ends on "Un peu." at _25.
        If (generator = 4) Then
            PictureBox1.Image = My.Resources._1
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._2
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._3
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._4
            ' The cycle wraps here from "À la folie." to "Pas du tout." and then to "Un peu." on
            ' _5, two places earlier than in the generator 2 block at the same image.
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._5
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._6
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._7
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._8
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._9
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._10
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._11
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._12
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._13
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._14
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._15
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._16
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._17
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._18
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._19
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._20
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._21
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._22
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._23
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._24
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._25
            TextBox1.Text = "Un peu."
        End If

        ' Generator 5 starts at "À la folie."; index 3 plus 3 is 6, which wraps to 1, so the round
        ' ends on "Beaucoup." at _25.
        If (generator = 5) Then
            PictureBox1.Image = My.Resources._1
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._2
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._3
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._4
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._5
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._6
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._7
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._8
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._9
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._10
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._11
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._12
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._13
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._14
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._15
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._16
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._17
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._18
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._19
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._20
            TextBox1.Text = "Beaucoup."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._21
            TextBox1.Text = "Passionnément."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._22
            TextBox1.Text = "À la folie."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._23
            TextBox1.Text = "Pas du tout."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._24
            TextBox1.Text = "Un peu."
            Application.DoEvents()
            If IsDisposed Then Return
            Task.Delay(1550).Wait()
            PictureBox1.Image = My.Resources._25
            ' Final image and phrase for generator 5; like the other blocks it ends without a
            ' wait, so the flag is reset as soon as _25 is set.
            TextBox1.Text = "Beaucoup."
        End If
        ' Reached only when the chosen block has set all 25 images, since every early exit returns
        ' before this point. A click that queued during the final 1550 ms wait is dispatched only
        ' after this method returns, when the flag is already False, so it starts a new round.
        roundRunning = False
    End Sub

    ''' <summary>
    ''' Shrinks the form, keeping its proportions, when it is larger than the usable area of its
    ''' screen, then fixes the z-order of two picture boxes; nothing here touches roundRunning or
    ''' the round's controls.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim currentScreen As Screen
        ' Screen.FromControl returns the screen holding the largest part of the form, so with
        ' several monitors the form is fitted to the one it appears on.
        currentScreen = Screen.FromControl(Me)
        ' WorkingArea leaves out the taskbar and docked toolbars, so a shrunk form does not extend
        ' under them.
        Dim screenRec = currentScreen.WorkingArea
        ' Width and Height are Integers, but / gives a Double, so the ratio keeps its fraction
        ' before it is stored as a Single.
        Dim scaleX As Single = screenRec.Width / Me.Width
        Dim scaleY As Single = screenRec.Height / Me.Height
        ' Taking the smaller ratio scales width and height by the same factor. Example: a 1366 ×
        ' 728 working area and a 1600 × 900 form give scaleX ≈ 0.854 and scaleY ≈ 0.809, so both
        ' sides are scaled by about 0.809, giving roughly 1294 × 728.
        Dim scaleFactor = Math.Min(scaleX, scaleY)
        ' Only shrinks: when the form already fits, the factor is 1 or more and the form keeps its
        ' designed size instead of being enlarged to fill the screen.
        If scaleFactor < 1 Then
            ' Control.Scale also scales the location and size of the form's child controls, so the
            ' whole layout shrinks together.
            Me.Scale(New SizeF(scaleFactor, scaleFactor))
        End If

        ' BringToFront moves a control to the top of its parent's z-order; calling it for
        ' PictureBox2 and then PictureBox3 puts each above the other controls sharing its parent
        ' and, if they share one, leaves PictureBox3 above PictureBox2 where they overlap.
        PictureBox2.BringToFront()
        PictureBox3.BringToFront()

    End Sub

    ''' <summary>
    ''' A close during a round happens inside one of its DoEvents calls, where Mono loses the end of
    ''' the program's message loop, so this ends the loop again.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' roundRunning is True here only when the close happened during a round, because the flag
        ' is cleared only after a round plays to its end; a close while idle leaves it False and
        ' skips this call. Application.ExitThread ends the message loop of the current thread,
        ' after which the pending DoEvents in Button1_Click returns and its IsDisposed check ends
        ' the round.
        If roundRunning Then Application.ExitThread()
    End Sub
End Class
