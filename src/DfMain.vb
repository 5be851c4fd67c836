' Counts the Windows computer accounts in Active Directory on a background worker, lets the user
' add other system counts by hand, and shows the network total. The count runs once at load and
' again on each Calculate click, as the current user or with typed credentials. The worker sets a
' shared failure flag and reports either the count or an error text. The progress handler reads
' that flag to fill the automatic field or show the error. Every change to the automatic field or
' a spinner recomputes the total, and the form switches between two fixed layouts depending on
' screen DPI.
Imports System.DirectoryServices
Imports System.ComponentModel

Public Class DfMain
    Private bGerman As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' DoWork has no Handles clause, so this is its only wiring, and it must be in place before
        ' Load starts the worker.
        AddHandler BackgroundWorker1.DoWork, AddressOf BackgroundWorker1_DoWork
    End Sub

#Region "Me-Events"
    Private Sub DfMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Applies the layout for the current DPI before the first count starts.
        Call MainSize()
        ' The credentials group stays disabled until the checkbox is toggled, even if it starts
        ' unchecked.
        Me.gpanADCredentials.Enabled = False
        ' The base panel stays disabled until the worker reports progress or completes.
        Me.panBase.Enabled = False
        Me.ProgressBar1.Value = 2
        ' The speed only takes effect when the bar's style is Marquee.
        Me.ProgressBar1.MarqueeAnimationSpeed = 50
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        Me.BackgroundWorker1.WorkerReportsProgress = True
        ' Starts the first count at load, so a result appears without the user clicking Calculate.
        Me.BackgroundWorker1.RunWorkerAsync()
        ' Only the listed culture IDs keep the German texts and messages; any other UI culture
        ' switches the labels and error texts to English.
        Select Case Globalization.CultureInfo.CurrentUICulture.LCID
            Case 1031, 2055, 3079, 4103, 5127
                Me.bGerman = True
            Case Else
                Me.bGerman = False
                Call SetTextEN()
        End Select
    End Sub
#End Region

#Region "Form Sizes"
    Private Sub MainSize()
        ' Any DPI other than exactly 96, including the 0 returned for a missing form, uses the
        ' larger layout; for example 120 DPI gives a 1000 x 820 form.
        If GetCurrentDPI(Me) = 96 Then
            Me.Size = New Drawing.Size(750, 620)
            Me.panManualSystems.Location = New Point(15, 239)
        Else
            Me.Size = New Drawing.Size(1000, 820)
            Me.panManualSystems.Location = New Point(20, 286)
        End If
    End Sub

    Private Sub AuthSize()
        ' Grows the form and puts the auth panel where the manual-systems panel sat, pushing that
        ' panel down; at 96 DPI it moves from y 239 to y 405.
        If GetCurrentDPI(Me) = 96 Then
            Me.Size = New Drawing.Size(750, 780)
            Me.panManualSystems.Location = New Point(15, 405)
            Me.panAuth.Location = New Point(15, 239)
        Else
            Me.Size = New Drawing.Size(1000, 901)
            Me.panManualSystems.Location = New Point(20, 488)
            Me.panAuth.Location = New Point(20, 286)
        End If

    End Sub


    Public Shared Function GetCurrentDPI(oForm As Form) As Single
        Dim flScalingX As Single
        Try
            ' With no form, no Graphics is created and the method returns 0. If creating or
            ' reading the Graphics throws, it falls back to 96.
            Using oGraphics As Graphics = If(oForm IsNot Nothing, oForm.CreateGraphics, Nothing)
                flScalingX = If(oGraphics IsNot Nothing, oGraphics.DpiX, 0)
            End Using
        Catch ex As Exception
            flScalingX = 96
        End Try
        Return flScalingX
    End Function
#End Region

#Region "Localisation"
    Private ReadOnly Property GenericError As String
        Get
            If Me.bGerman Then
                GenericError = "Fehler bei der Ermittlung!"
            Else
                GenericError = "Failure while counting the licenses!"
            End If
        End Get
    End Property

    Private ReadOnly Property AuthError As String
        Get
            If Me.bGerman Then
                AuthError = "Passwort oder Benutzername sind falsch"
            Else
                AuthError = "Wrong password or user name"
            End If
        End Get
    End Property


    ''' <summary>
    ''' Only formats the number; the same text appears in both languages.
    ''' </summary>
    Private ReadOnly Property LicenseCount(ByVal lCount As Long) As String
        Get
            LicenseCount = CStr(lCount)
        End Get
    End Property

    Private Sub SetTextEN()
        Me.Text = "TalvoNix Calculator"
        Me.chkIntegratedAuthentification.Text = "Integrated Authentication"
        Me.gpanADCredentials.Text = "AD Authorisation Information"
        Me.lblUserName.Text = "User Name:"
        Me.lblPassword.Text = "Password:"
        Me.btnClose.Text = "&Close"
        Me.btnAuth.Text = "Authentication"
        Me.btnCalc.Text = "C&alculate"
        Me.lblAutWinSystems.Text = "Licensed systems automatically identified via Active Directory:"
        Me.lblManWinSystems.Text = "No. of all Windows systems not registered via the Active Directory:"
        Me.lblManLinux.Text = "No. of Linux systems:"
        Me.lblManMac.Text = "No. of Mac OS/X systems:"
        Me.lblSumSystems.Text = "Network size (total of all systems):"
        Me.lblManuel.Text = "Please complete the following values manually:"
        Me.lblHintSecondRow.Text = "Please note that Lanvaro must be licensed for the total size of all detected networks."
        Me.lblHpUx.Text = "No. of HP-UX systems:"
        Me.lblThinClients.Text = "No. of Thin Client systems"
        Me.lblHintText.Text = "This number is based on all the active computer accounts (Windows operating system) that have registered with the Active Directory within 90 days."
    End Sub
#End Region

    ''' <summary>
    ''' Drag state shared by the mouse handlers on the base panel and the logo; the positions are
    ''' where the press happened, relative to the pressed control.
    ''' </summary>
    Dim _iMouseDownX As Integer
    Dim _iMouseDownY As Integer
    Dim _bIsFormBeingDragged As Boolean = False


    Private Sub panBase_MouseDown(sender As Object, e As MouseEventArgs) Handles panBase.MouseDown, picLogo.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                _bIsFormBeingDragged = True
                Me.panBase.Cursor = Cursors.SizeAll
                _iMouseDownX = e.X
                _iMouseDownY = e.Y
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub panBase_MouseMove(sender As Object, e As MouseEventArgs) Handles panBase.MouseMove, picLogo.MouseMove
        Try
            If _bIsFormBeingDragged Then

                Dim oPoint As Point
                oPoint = New Point
                ' The form moves by how far the pointer moved from its press point. For example,
                ' pressed at X 40 and now at X 55, the form shifts 15 pixels right. Because the
                ' control moves with the form, the offset returns to about 40 on the next event.
                oPoint.X = Me.Location.X + (e.X - _iMouseDownX)
                oPoint.Y = Me.Location.Y + (e.Y - _iMouseDownY)
                Me.Location = oPoint
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub panBase_MouseUp(sender As Object, e As MouseEventArgs) Handles panBase.MouseUp, picLogo.MouseUp
        Try
            If e.Button = MouseButtons.Left Then
                _bIsFormBeingDragged = False
                Me.panBase.Cursor = Cursors.Hand
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "ClickEvents"
    Private Sub btnCalc_Click(sender As Object, e As EventArgs) Handles btnCalc.Click
        ' Stays disabled until RunWorkerCompleted turns it back on.
        Me.btnCalc.Enabled = False
        Me.ProgressBar1.Visible = True
        Me.ProgressBar1.Value = 2
        Me.ProgressBar1.MarqueeAnimationSpeed = 50
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        ' Runs the count again, using the checkbox and the credential fields as they are now.
        Me.BackgroundWorker1.WorkerReportsProgress = True
        ' RunWorkerAsync throws InvalidOperationException while the worker is still busy, so the
        ' button stays disabled until the worker completes.
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub


    Private Sub btnAuth_Click(sender As Object, e As EventArgs) Handles btnAuth.Click
        Call AuthSize()
        ' Once the auth panel is shown, ProgressChanged no longer shows the auth button again
        ' after a failed count.
        Me.panAuth.Visible = True
        Me.btnAuth.Visible = False
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Enable"
    Private Sub chkIntegratedAuthentification_CheckedChanged(sender As Object, e As EventArgs) Handles chkIntegratedAuthentification.CheckedChanged
        ' Typed credentials are used only while integrated authentication is unchecked.
        Me.gpanADCredentials.Enabled = Not Me.chkIntegratedAuthentification.Checked
    End Sub

#End Region

#Region "BackGround"
    ''' <summary>
    ''' Set by DoWork just before each report and read by ProgressChanged to tell a count from an
    ''' error text.
    ''' </summary>
    Private _bisFailed As Boolean = False

    ''' <summary>
    ''' Counts the active computer accounts with a Windows operating system that have registered with
    ''' the directory within 90 days, as the current user or with the typed user name and password.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs)
        ' Read once, so the error message below matches the mode used for the connection.
        Dim bIntegrated As Boolean = Me.chkIntegratedAuthentification.Checked
        Try
            Using oEntry As DirectoryEntry = If(bIntegrated, New DirectoryEntry(), New DirectoryEntry(Nothing, Me.txtUserName.Text, Me.txtPassword.Text)),
                oSearcher As New DirectorySearcher(oEntry)
                ' lastLogonTimestamp is a file time; bit 2 of userAccountControl marks a disabled account.
                oSearcher.Filter = "(&(objectClass=computer)(operatingSystem=Windows*)" &
                    "(!(userAccountControl:1.2.840.113556.1.4.803:=2))" &
                    "(lastLogonTimestamp>=" & CStr(Date.Now.AddDays(-90).ToFileTime) & "))"
                ' A page size makes the server hand back every match, not just its first page.
                oSearcher.PageSize = 1000
                Using oResults As SearchResultCollection = oSearcher.FindAll()
                    ' Cleared on success so a failure from an earlier run does not mark this count
                    ' as an error.
                    _bisFailed = False
                    Me.BackgroundWorker1.ReportProgress(0, LicenseCount(oResults.Count))
                End Using
            End Using
        Catch ex As Exception
            ' Any failure, whether connecting, binding or searching, lands here, and the message
            ' depends only on the authentication mode: a generic error for integrated mode, a
            ' wrong-credentials text otherwise.
            _bisFailed = True
            Me.BackgroundWorker1.ReportProgress(0, If(bIntegrated, GenericError, AuthError))
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables the panels and btnCalc even when no progress was reported.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.Visible = False
        Me.panManualSystems.Enabled = True
        Me.panBase.Enabled = True
        Me.btnCalc.Enabled = True
    End Sub

    ''' <summary>
    ''' Reports are the only way the outcome reaches the form, so this handler decides between
    ''' showing the count and showing the error.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.Visible = False
        Me.panManualSystems.Enabled = True
        Me.panBase.Enabled = True
        If Me._bisFailed Then
            lblError.Text = CStr(e.UserState)
            ' Offers the credentials entry after a failure, unless the auth panel is already open.
            If Me.panAuth.Visible = False Then
                Me.btnAuth.Visible = True
            End If
            ' Sets the automatic field to 0, which raises TextChanged and recomputes the total
            ' with only the manual counts.
            Me.txtAutoWinSystem.Text = "0"
        Else
            ' Sets the count as text, which raises TextChanged and updates the total.
            Me.txtAutoWinSystem.Text = CStr(e.UserState)
            Me.btnAuth.Visible = False
            lblError.Text = String.Empty
        End If
    End Sub
#End Region

#Region "Counters"
    ''' <summary>
    ''' One handler for all five spinners and the automatic field, so any of them changing
    ''' recomputes the total.
    ''' </summary>
    Private Sub nupManWinSystem_ValueChanged(sender As Object, e As EventArgs) Handles nupManWinSystem.ValueChanged, nupManMac.ValueChanged, nupManLinux.ValueChanged, nupHPUX.ValueChanged, nupThinClients.ValueChanged, txtAutoWinSystem.TextChanged
        SystemSum()
    End Sub

    Private Sub SystemSum()
        Try
            Dim iAutoWin As Integer = 0

            ' Text that is not a valid Integer, such as "12a" or a value above Integer.MaxValue,
            ' is parsed as 0, and that 0 is written back to the field.
            Integer.TryParse(Me.txtAutoWinSystem.Text, iAutoWin)
            Me.txtAutoWinSystem.Text = CStr(iAutoWin)
            ' The spinner values are Decimal, so the sum is Decimal. For example, 150 automatic
            ' plus 10 Windows and 5 Linux, with the rest at zero, gives 165.
            Me.txtSystemSum.Text = CStr(iAutoWin + Me.nupManWinSystem.Value + Me.nupManLinux.Value + Me.nupManMac.Value + Me.nupHPUX.Value + Me.nupThinClients.Value)
        Catch ex As Exception
            Me.txtSystemSum.Text = "0"
        End Try
    End Sub

#End Region
End Class
