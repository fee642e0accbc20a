''' <summary>
''' The tests drive Form1 on one thread each, as the program does, so they share one class and never
''' run side by side. They need a display: run them under xvfb-run on a screen smaller than the form.
''' </summary>
Public Class Form1Tests
    ''' <summary>Makes the main form the way the program's start does, through My.Application.</summary>
    Private Shared Function CreateMainForm() As Form
        Dim appType = GetType(Margerite.Form1).Assembly.GetType("Margerite.My.MyApplication")
        Dim app = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Return CType(appType.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(app), Form)
    End Function

    Private Shared Function Part(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub StartOpensTheWindowFittedToTheScreen()
        Dim form = CreateMainForm()
        Dim designed = form.ClientSize
        form.Show()
        Try
            Assert.IsType(Of Margerite.Form1)(form)
            Assert.Equal("Marguerite", form.Text)
            Assert.NotNull(form.BackgroundImage)
            For Each name In {"PictureBox1", "PictureBox2", "PictureBox3"}
                Assert.NotNull(Part(Of PictureBox)(form, name).Image)
            Next
            ' Scale resizes the client area, so that is what fits the working area and keeps its ratio.
            Dim area = Screen.FromControl(form).WorkingArea
            Assert.True(form.ClientSize.Height < designed.Height AndAlso form.ClientSize.Height <= area.Height,
                        $"client area {form.ClientSize} was not shrunk from {designed} to fit {area}")
            Assert.Equal(designed.Width / designed.Height, form.ClientSize.Width / form.ClientSize.Height, 2)
            Dim order = form.Controls
            Assert.Equal({"PictureBox3", "PictureBox2", "TableLayoutPanel1"},
                         {order(0).Name, order(1).Name, order(2).Name})
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClickPlaysEveryPhraseOnScreenAndLeavesTheVerdict()
        Dim cycle = {"Un peu.", "Beaucoup.", "Passionnément.", "À la folie.", "Pas du tout."}
        Dim form = CreateMainForm()
        form.Show()
        Try
            Dim phrase = Part(Of TextBox)(form, "TextBox1")
            Dim daisy = Part(Of PictureBox)(form, "PictureBox1")
            Dim before = daisy.Image
            ' Each step changes the daisy, so its Paint shows which phrase the window painted beside it.
            Dim seen As New List(Of String)
            AddHandler daisy.Paint, Sub()
                                        If phrase.Text <> "" AndAlso (seen.Count = 0 OrElse seen.Last() <> phrase.Text) Then seen.Add(phrase.Text)
                                    End Sub
            ' A second click while the round plays must not start another round inside it.
            Dim button = Part(Of Button)(form, "Button1")
            Dim again As New Timer With {.Interval = 3000}
            AddHandler again.Tick, Sub()
                                       again.Stop()
                                       button.PerformClick()
                                   End Sub
            again.Start()
            button.PerformClick()
            Application.DoEvents()

            Dim start = Array.IndexOf(cycle, seen(0))
            Assert.Equal(Enumerable.Range(start, 24).Select(Function(i) cycle(i Mod 5)), seen)
            Assert.Equal(seen.Last(), phrase.Text)
            Assert.NotSame(before, daisy.Image)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDuringARoundEndsTheRoundAndTheProgram()
        Dim closedAt, endedAt As TimeSpan
        Dim clock = Stopwatch.StartNew()
        ' The program's start runs the main form's message loop; a thread of its own lets a lost end of
        ' that loop fail the test instead of hanging it.
        Dim program As New Threading.Thread(
            Sub()
                Dim form = CreateMainForm()
                Dim play As New Timer With {.Interval = 500}
                AddHandler play.Tick, Sub()
                                          play.Stop()
                                          Part(Of Button)(form, "Button1").PerformClick()
                                          endedAt = clock.Elapsed
                                      End Sub
                Dim close As New Timer With {.Interval = 2500}
                AddHandler close.Tick, Sub()
                                           close.Stop()
                                           closedAt = clock.Elapsed
                                           form.Close()
                                       End Sub
                play.Start()
                close.Start()
                Application.Run(form)
            End Sub) With {.IsBackground = True}
        program.SetApartmentState(Threading.ApartmentState.STA)
        program.Start()
        Assert.True(program.Join(15000), "the program did not end after its window was closed during a round")
        Assert.True(closedAt > TimeSpan.Zero AndAlso endedAt > closedAt AndAlso endedAt - closedAt < TimeSpan.FromSeconds(1),
                    $"the window closed at {closedAt} and the round ended at {endedAt}")
    End Sub
End Class
