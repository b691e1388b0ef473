''' <summary>
''' Tests drive the fake desktop's default forms in-process. OnNewThread runs each test on a fresh
''' STA thread so every test gets new forms, then disposes whatever is left open. Pump lets queued
''' messages and timers run, and Raise fires user-only events through reflection. ClosingBoxes and
''' OnNewThread share the closer timer: the first starts it, and the second disposes it once the
''' test ends.
''' </summary>
Public Class FakeDesktopTests

    ''' <summary>
    ''' Holds the timer from the latest ClosingBoxes call so that OnNewThread's cleanup can dispose
    ''' it.
    ''' </summary>
    Private Shared closer As Timer

    ' Runs a test on a thread of its own: My.Forms gives each thread new default forms.
    Private Shared Sub OnNewThread(ByVal test As Action(Of Global.FakeDesktop.My.MyProject.MyForms))
        ' Written inside the thread and read only after Join, which makes the write visible here.
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(Sub()
                                           Try
                                               test(Global.FakeDesktop.My.MyProject.Forms)
                                           Catch ex As Exception
                                               failure = ex
                                           Finally
                                               If closer IsNot Nothing Then closer.Dispose()
                                               ' ToList copies the collection first, because
                                               ' disposing a form removes it from OpenForms while
                                               ' the loop is running.
                                               For Each shown As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                   shown.Dispose()
                                               Next
                                           End Try
                                       End Sub)
        ' WinForms controls and message boxes need a single-threaded apartment.
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.Start()
        ui.Join()
        ' Rethrows on the test thread while keeping the original stack trace, so xUnit reports the
        ' real assertion failure.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Sub Pump(ByVal milliseconds As Integer)
        Dim watch = Stopwatch.StartNew()
        ' Pump(200) makes about twenty passes, each handling pending messages and then sleeping 10
        ' ms so the loop does not spin.
        While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' Raises an event that only the user or Windows would raise, through its protected On... method.
    Private Shared Sub Raise(ByVal target As Object, ByVal onEvent As String)
        ' GetMethod returns Nothing for an unknown name, so a misspelled event fails here with a
        ' NullReferenceException.
        target.GetType().GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ' Closes each message box as it opens, and keeps its caption.
    Private Shared Function ClosingBoxes() As List(Of String)
        Dim captions As New List(Of String)
        ' Mono fires a timer on whichever thread pumps, so OnNewThread stops it when the test ends.
        closer = New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    ' MsgBox runs its own modal loop, which keeps pumping, so this
                                    ' tick still fires while a box blocks the caller; captions are
                                    ' kept in the order the boxes opened.
                                    For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                        captions.Add(box.Text)
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        ' The list is empty when returned and fills as boxes appear, so read it only after the
        ' blocking call returns.
        Return captions
    End Function

    <Fact>
    Public Sub StartOpensTheDesktop()
        ' Starts the built program under mono directly, not through the shell, and quotes the path
        ' in case it contains spaces.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FakeDesktop.exe") & """") With {.UseShellExecute = False})
        Try
            ' WaitForExit returns False if the program is still running after four seconds, which
            ' is the pass condition; the Finally block kills it either way.
            Assert.False(program.WaitForExit(4000), "the program stopped at start")
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
        OnNewThread(Sub(forms)
                        forms.Form1.Show()
                        Assert.Same(forms.Form1.Taskbar, forms.Form1.BoutonDem.Parent)
                        Assert.Equal("Démarrer", forms.Form1.BoutonDem.Text)
                        Assert.Equal(3, forms.Form1.Desk.Items.Count)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StartButtonOpensTheMenuAboveTheTaskbar()
        ' Set before the forms are created; the start menu is expected to show this value in
        ' UserName.
        Environment.SetEnvironmentVariable("username", "Camille")
        OnNewThread(Sub(forms)
                        forms.Form1.Show()
                        forms.Form1.BoutonDem.Checked = True
                        Pump(200)
                        Assert.True(forms.Startmenu.Visible)
                        ' The menu's bottom edge must sit exactly on the taskbar's top edge.
                        Assert.Equal(forms.Form1.Taskbar.Top, forms.Startmenu.Top + forms.Startmenu.Height)
                        Assert.Equal(2, forms.Startmenu.Left)
                        Assert.Equal("Camille", forms.Startmenu.UserName.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub MenuHidesOnLostFocusAndOpensAgain()
        OnNewThread(Sub(forms)
                        forms.Form1.Show()
                        forms.Form1.BoutonDem.Checked = True
                        ' LostFocus is expected to hide the menu and uncheck the button, so
                        ' checking it again is a real change that raises CheckedChanged once more.
                        Raise(forms.Startmenu, "OnLostFocus")
                        Assert.False(forms.Startmenu.Visible)
                        Assert.False(forms.Form1.BoutonDem.Checked)
                        forms.Form1.BoutonDem.Checked = True
                        Assert.True(forms.Startmenu.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DesktopShowsRecoveryScanningTheFirstDrive()
        OnNewThread(Sub(forms)
                        forms.Form1.Show()
                        ' WinForms raises Shown only after queued messages are processed, so
                        ' Recovery appears only during pumping.
                        Pump(200)
                        Assert.True(forms.Recovery.Visible)
                        Assert.EndsWith(" Scan en cours de " & My.Computer.FileSystem.Drives(0).Name & "...", forms.Recovery.Label1.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ErrorStarterStartsErrorsOnce()
        OnNewThread(Sub(forms)
                        forms.Recovery.Show()
                        ' One tick should hand over to Errors and disable itself, so the errors
                        ' start only once.
                        Raise(forms.Recovery.ErrorStarter, "OnTick")
                        Assert.True(forms.Recovery.Errors.Enabled)
                        Assert.False(forms.Recovery.ErrorStarter.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EachErrorTickCountsOneErrorOfAKnownType()
        Dim types = {"Cluster défectueux", "Index manquant", "Aucun adressage de fichier.", "Journal UNC corrompu", "Cylindre endommagé"}
        OnNewThread(Sub(forms)
                        forms.Recovery.Show()
                        ' Seeds the count at 3: each tick should read it and add one, so the first
                        ' tick writes "4 erreur(s) trouvée(s): " and then one of the five types,
                        ' up to 23 after twenty ticks.
                        forms.Recovery.er.Text = "3 erreur(s) trouvée(s)."
                        For count = 4 To 23
                            Raise(forms.Recovery.Errors, "OnTick")
                            Dim prefix = count & " erreur(s) trouvée(s): "
                            Assert.StartsWith(prefix, forms.Recovery.er.Text)
                            Assert.Contains(forms.Recovery.er.Text.Substring(prefix.Length), types)
                        Next
                    End Sub)
    End Sub

    <Fact>
    Public Sub The140thErrorEmptiesTheDesktopAndStartsHahaha()
        OnNewThread(Sub(forms)
                        forms.Form1.Show()
                        forms.Recovery.Errors.Start()
                        ' Seeded at 139 so that the next tick is the 140th error; Errors is
                        ' started first so the test can see the tick stop it.
                        forms.Recovery.er.Text = "139 erreur(s) trouvée(s)."
                        Dim boxes = ClosingBoxes()
                        Raise(forms.Recovery.Errors, "OnTick")
                        ' Raise returns only after the modal box closes, so the caption is already
                        ' recorded.
                        Assert.Equal({"Erreur"}, boxes)
                        Assert.False(forms.Recovery.Errors.Enabled)
                        Assert.False(forms.Recovery.Visible)
                        Assert.False(forms.Form1.Taskbar.Visible)
                        Assert.Equal(0, forms.Form1.Desk.Items.Count)
                        Assert.False(forms.Form1.Desk.Enabled)
                        Assert.True(forms.Form1.Hahaha.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub RecoveryRefusesToCloseOrCancel()
        OnNewThread(Sub(forms)
                        forms.Recovery.Show()
                        Dim boxes = ClosingBoxes()
                        forms.Recovery.Close()
                        Pump(200)
                        Assert.True(forms.Recovery.Visible)
                        ' PerformClick does nothing unless the button can be selected, while
                        ' OnClick raises Click regardless.
                        forms.Recovery.Button1.PerformClick()
                        Raise(forms.Recovery.Button2, "OnClick")
                        Assert.Equal({"Erreur", "Erreur"}, boxes)
                    End Sub)
    End Sub

    <Fact>
    Public Sub HahahaLaughsAndClosesTheDesktop()
        OnNewThread(Sub(forms)
                        Dim desktop = forms.Form1
                        desktop.Show()
                        desktop.Hahaha.Start()
                        Dim runningAtClose As Boolean
                        ' Records the timer state at the moment closing begins; the tick must stop
                        ' the timer before it closes the form.
                        AddHandler desktop.FormClosing, Sub() runningAtClose = desktop.Hahaha.Enabled
                        Dim boxes = ClosingBoxes()
                        Raise(desktop.Hahaha, "OnTick")
                        Assert.Equal({"Hahaha"}, boxes)
                        Assert.False(runningAtClose)
                        ' Closing a form shown non-modally disposes it.
                        Assert.True(desktop.IsDisposed)
                    End Sub)
    End Sub
End Class
