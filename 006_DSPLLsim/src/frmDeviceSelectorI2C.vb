' Startup dialog that lists the connected USB evaluation boards by serial number and lets the user
' choose whether to connect to one. After OK, the caller reads the choice, the serial number and a
' chip option through read-only properties. On Load it starts a background update check and fills
' the device list, and btnOk_Click records the connect choice before closing with DialogResult.OK.
' The update check runs on a BackgroundWorker whose DoWork only writes two fields, which
' RunWorkerCompleted then reads to show either the download group or a status line.
Imports PrecisionClock
Imports MCUInterface
Imports VerChk


Public Class frmDeviceSelectorI2C


    ''' <summary>
    ''' Result of the dialog, read through ConnectOptionResult; Connect is the zero value, so
    ''' doption also holds it before OK is clicked.
    ''' </summary>
    Public Enum DialogOptionsType
        Connect    'Connect to EVB
        Disconnect 'Disconnect from EVB
        DoNothing 'Do not change the current connection settings
    End Enum

    ''' <summary>
    ''' Serial numbers in the same order as the combo box items, so a selected index maps straight
    ''' into this array.
    ''' </summary>
    Dim ids() As String
    Dim doption As DialogOptionsType

    ''' <summary>
    ''' If neither radio button is checked, doption keeps its earlier value (Connect by default);
    ''' DoNothing is never assigned here.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If rbConnect.Checked Then
            doption = DialogOptionsType.Connect
        ElseIf rbDisconnect.Checked Then
            doption = DialogOptionsType.Disconnect
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Public ReadOnly Property ChipType() As PrecisionClock.ChipTypeOption
        Get
            If rbSi5326.Checked Then
                Return PrecisionClock.ChipTypeOption.Si5376
            ElseIf rbSi5319.Checked Then
                Return PrecisionClock.ChipTypeOption.Si5375
            ElseIf rbSi5324.Checked Then
                Return PrecisionClock.ChipTypeOption.Si5374
            End If
            ' Nothing converts to the enum's zero value, so having no chip button checked still
            ' yields a ChipTypeOption rather than a null.
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property ConnectOptionResult() As DialogOptionsType
        Get
            Return doption
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String
        Get
            ' Valid only when Load found devices: with ids Nothing or no selection (index -1),
            ' this indexing throws.
            Return ids(cbxUSBDevices.SelectedIndex)
        End Get
    End Property

#Region "I2C"

    Public ReadOnly Property I2C_A2() As Byte
        Get
            Return 0
        End Get
    End Property

#End Region

    Private Sub frmDeviceSelectorI2C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Me.gbxDownload.Visible = False
        lblCurrentVersionNoUpdate.Text = "Checking for Software Updates..."
        lblCurrentVersionNoUpdate.Visible = True
        lblCurrentVersion.Text = "Current Version: " & "3.1"
        ' The worker runs DoWork off the UI thread, so Load carries on filling the device list
        ' while the check is in progress.
        CheckForUpdatesWorker = New System.ComponentModel.BackgroundWorker
        CheckForUpdatesWorker.RunWorkerAsync()
        Try
            ids = F32xMCUCommunication.GetConnectedUSBXpressControllers(F32xMCUCommunication.ConnectedControllerStringOption.SerialNumber)
            ' Nothing means no boards were found; any exception from the query takes the Catch
            ' path, which sets up the same disconnected state.
            If ids Is Nothing Then
                lblInfo.Text = "There are no EVBs connected to the computer. " & _
                    vbCrLf & vbCrLf & _
                    "If you want to use one with the program, check the connections and power supplies and ensure the driver is installed before using Si537x DSPLLsim." & vbCrLf & vbCrLf & _
                    "Click OK to continue with frequency planning."
                cbxUSBDevices.Visible = False
                gbxQuestion.Visible = False
                ' Checking Disconnect makes OK report Disconnect while the connect choices are
                ' hidden.
                rbDisconnect.Checked = True
            Else
                cbxUSBDevices.Items.Clear()
                For i As Integer = 0 To ids.Length - 1
                    cbxUSBDevices.Items.Add(ids(i))
                Next
                ' Preselecting the first board keeps SerialNumber from indexing with -1.
                cbxUSBDevices.SelectedIndex = 0
                cbxUSBDevices.Visible = True
                gbxQuestion.Visible = True
                rbConnect.Checked = True
                lblInfo.Text = "You can connect to an EVB, or use Si537x DSPLLsim without one. " &
                    "Click OK to continue with frequency planning."
            End If
        Catch ex As Exception
            lblInfo.Text = "There are no EVBs available." & vbCrLf & vbCrLf & ex.Message
            cbxUSBDevices.Visible = False
            gbxQuestion.Visible = False
            rbDisconnect.Checked = True
        End Try
    End Sub


    Private Sub llGoToDownload_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llGoToDownload.LinkClicked
        ' Uses the same product name and version string as DoWork.
        Dim chk As New SoftwareVersionChecker("Si537x EVB Software", True, "3.1")
        chk.GoToDownloadPage()
    End Sub

    ''' <summary>
    ''' Written by DoWork on the worker thread and read by RunWorkerCompleted on the UI thread after
    ''' DoWork finishes.
    ''' </summary>
    Dim CheckUpdatesnewV As String
    Dim CheckUpdatesdownload As Boolean


    ''' <summary>
    ''' Runs off the UI thread, so it only sets fields; the labels are updated in
    ''' RunWorkerCompleted. Any failure is passed on to RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub CheckForUpdatesWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles CheckForUpdatesWorker.DoWork
        ' Reset first so that a check which throws leaves the download flag False instead of a
        ' value from an earlier run.
        CheckUpdatesnewV = ""
        CheckUpdatesdownload = False
        Dim chk As New SoftwareVersionChecker("Si537x EVB Software", True, "3.1")
        If chk.CheckIfUpdateNeeded() Then
            CheckUpdatesnewV = "New Version: " & chk.NewVersionNumber
            CheckUpdatesdownload = True
        End If
    End Sub

    Private Sub CheckForUpdatesWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CheckForUpdatesWorker.RunWorkerCompleted
        ' The new-version text shows only when DoWork set the flag, which happens only when
        ' CheckIfUpdateNeeded returned True.
        If CheckUpdatesdownload Then
            lblSoftwareStatus.Text = "There is a new version of software available to download!"
            lblNewVersion.Text = CheckUpdatesnewV
            Me.gbxDownload.Visible = True
            lblCurrentVersionNoUpdate.Visible = False
        Else
            Me.gbxDownload.Visible = False
            lblCurrentVersionNoUpdate.Visible = True
            ' A failed check leaves the flag False, so it lands here with e.Error set.
            lblCurrentVersionNoUpdate.Text = If(e.Error Is Nothing, "Your software is up to date. ", "Could not check for software updates. ") & vbCrLf & "Si537x DSPLLsim Version: " & "3.1"
        End If
    End Sub

End Class
