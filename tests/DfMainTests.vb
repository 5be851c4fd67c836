''' <summary>
''' Drives DfMain as the program runs it: a window under Xvfb, its messages pumped on the test's
''' thread, the count against the directory stand-in that stubs/directory.sh starts.
''' </summary>
Public Class DfMainTests
    ''' <summary>
    ''' Distinguished name typed as the user name in TypedCredentialsCount, checked once with a
    ''' wrong password and once with the right one.
    ''' </summary>
    Private Const AdminDN As String = "cn=admin,dc=example,dc=com"
    ''' <summary>
    ''' Kept as text because every check compares it with txtAutoWinSystem.Text.
    ''' </summary>
    Private Const SampleCount As String = "3"

    ''' <summary>
    ''' Sets the UI culture before DfMain is built, so the form's resources load in that culture,
    ''' then shows the form and returns only once the count started on load has finished.
    ''' </summary>
    Private Shared Function Open(Optional sCulture As String = "en-US") As DfMain
        Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(sCulture)
        ' With this context on the test thread, the worker's completion handlers are posted to
        ' this thread and run only when WaitForCount pumps messages.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim oForm As New DfMain()
        oForm.Show()
        WaitForCount(oForm)
        Return oForm
    End Function

    ''' <summary>Pumps the form's messages until the worker has reported and completed.</summary>
    Private Shared Sub WaitForCount(oForm As DfMain)
        ' The Do body runs before the first check, so the queue is pumped at least once even when
        ' the worker is already idle; after 30 seconds the loop gives up.
        Dim dtEnd As Date = Date.Now.AddSeconds(30)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While oForm.BackgroundWorker1.IsBusy AndAlso Date.Now < dtEnd
        ' Fails the test on timeout rather than letting a hung count block the run.
        Assert.False(oForm.BackgroundWorker1.IsBusy, "the count did not finish")
    End Sub

    Private Shared Sub Directory(sCommand As String)
        ' Finds the script by going four directory levels up from the test binaries' folder.
        Dim sScript As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "directory.sh")
        ' The script path is quoted so that spaces in it survive bash's parsing; a nonzero exit
        ' code fails the calling test.
        Using oProcess As Diagnostics.Process = Diagnostics.Process.Start("bash", """" & sScript & """ " & sCommand)
            oProcess.WaitForExit()
            Assert.Equal(0, oProcess.ExitCode)
        End Using
    End Sub

    Private Shared Sub Mouse(oControl As Control, sEvent As String, eButton As MouseButtons, iX As Integer, iY As Integer)
        ' Calls the protected Control.OnMouseDown, OnMouseMove or OnMouseUp through reflection,
        ' which raises the form's mouse handlers as real input would, with one click and no wheel
        ' delta.
        GetType(Control).GetMethod("OnMouse" & sEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(oControl, {New MouseEventArgs(eButton, 1, iX, iY, 0)})
    End Sub

    <Fact>
    Public Sub LoadCountsTheQualifyingAccounts()
        Using oForm As DfMain = Open()
            Assert.Equal(SampleCount, oForm.txtAutoWinSystem.Text)
            Assert.Equal(String.Empty, oForm.lblError.Text)
            Assert.False(oForm.btnAuth.Visible)
            Assert.True(oForm.panManualSystems.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UnreachableDirectoryGivesGenericErrorAndOffersAuthentication()
        ' Finally restarts the directory even when an assertion fails, so later tests still find
        ' it running.
        Directory("stop")
        Try
            Using oForm As DfMain = Open()
                Assert.Equal("Failure while counting the licenses!", oForm.lblError.Text)
                Assert.Equal("0", oForm.txtAutoWinSystem.Text)
                Assert.True(oForm.btnAuth.Visible)
            End Using
        Finally
            Directory("start")
        End Try
    End Sub

    <Fact>
    Public Sub TypedCredentialsCount()
        Using oForm As DfMain = Open()
            ' As after a failed count on load.
            oForm.btnAuth.Visible = True
            oForm.btnAuth.PerformClick()
            Assert.True(oForm.panAuth.Visible)
            ' The open auth panel makes the form 160 pixels taller than the 750 by 620 checked in
            ' GetCurrentDPIGivesTheFormsHorizontalDPI.
            Assert.Equal(New Size(750, 780), oForm.Size)
            Assert.False(oForm.gpanADCredentials.Enabled)
            oForm.chkIntegratedAuthentification.Checked = False
            Assert.True(oForm.gpanADCredentials.Enabled)
            oForm.chkIntegratedAuthentification.Checked = True
            Assert.False(oForm.gpanADCredentials.Enabled)
            oForm.chkIntegratedAuthentification.Checked = False

            oForm.txtUserName.Text = AdminDN
            oForm.txtPassword.Text = "wrong"
            oForm.btnCalc.PerformClick()
            WaitForCount(oForm)
            Assert.Equal("Wrong password or user name", oForm.lblError.Text)
            Assert.Equal("0", oForm.txtAutoWinSystem.Text)
            ' A failure with typed credentials shows a specific message, and btnAuth stays hidden,
            ' unlike the failure on load.
            Assert.False(oForm.btnAuth.Visible)

            oForm.txtPassword.Text = "secret"
            oForm.btnCalc.PerformClick()
            ' A second click while the count runs must not start the busy worker again.
            oForm.btnCalc.PerformClick()
            WaitForCount(oForm)
            Assert.Equal(SampleCount, oForm.txtAutoWinSystem.Text)
            Assert.Equal(String.Empty, oForm.lblError.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TotalAddsTheManualCountsToTheDirectoryCount()
        Using oForm As DfMain = Open()
            ' Powers of two make any missing or doubled term visible: 3 + 1 + 2 + 4 + 8 + 16 = 34.
            oForm.nupManWinSystem.Value = 1
            oForm.nupManLinux.Value = 2
            oForm.nupManMac.Value = 4
            oForm.nupHPUX.Value = 8
            oForm.nupThinClients.Value = 16
            Assert.Equal("34", oForm.txtSystemSum.Text)
            ' Non-numeric text is reset to 0 and the sum is recomputed, leaving only the manual
            ' counts: 1 + 2 + 4 + 8 + 16 = 31.
            oForm.txtAutoWinSystem.Text = "n/a"
            Assert.Equal("0", oForm.txtAutoWinSystem.Text)
            Assert.Equal("31", oForm.txtSystemSum.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextsFollowTheUICulture()
        Using oForm As DfMain = Open("en-US")
            Assert.Equal("TalvoNix Calculator", oForm.Text)
            Assert.Equal("&Close", oForm.btnClose.Text)
        End Using
        Using oForm As DfMain = Open("de-DE")
            Assert.Equal("BrivaRo", oForm.Text)
            Assert.Equal("S&chließen", oForm.btnClose.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingPanBaseMovesTheForm()
        Using oForm As DfMain = Open()
            Dim oStart As Point = oForm.Location
            ' A right-button drag must leave the form where it was.
            Mouse(oForm.panBase, "Down", MouseButtons.Right, 10, 10)
            Mouse(oForm.panBase, "Move", MouseButtons.Right, 40, 40)
            Assert.Equal(oStart, oForm.Location)
            ' The left drag from (10,10) to (25,12) moves the form by (15,2); the move after the
            ' button is released must add nothing.
            Mouse(oForm.panBase, "Down", MouseButtons.Left, 10, 10)
            Mouse(oForm.panBase, "Move", MouseButtons.Left, 25, 12)
            Mouse(oForm.panBase, "Up", MouseButtons.Left, 25, 12)
            Mouse(oForm.panBase, "Move", MouseButtons.None, 60, 60)
            Assert.Equal(New Point(oStart.X + 15, oStart.Y + 2), oForm.Location)
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        ' No Using here, because the click is expected to close and dispose the form itself.
        Dim oForm As DfMain = Open()
        oForm.btnClose.PerformClick()
        Assert.True(oForm.IsDisposed)
    End Sub

    <Fact>
    Public Sub GetCurrentDPIGivesTheFormsHorizontalDPI()
        ' Passing Nothing gives 0 instead of throwing.
        Assert.Equal(0.0F, DfMain.GetCurrentDPI(Nothing))
        Using oForm As DfMain = Open()
            ' Xvfb runs at 96 DPI, which gets the small layout.
            Assert.Equal(96.0F, DfMain.GetCurrentDPI(oForm))
            Assert.Equal(New Size(750, 620), oForm.Size)
        End Using
    End Sub
End Class
