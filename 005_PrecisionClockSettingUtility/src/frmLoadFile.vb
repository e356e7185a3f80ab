''' <summary>
''' Shows a modal progress dialog that either writes four register maps from a text file to four
''' DSPLL devices, or reads four devices and saves their registers to a file. The caller must call
''' SetCommParams before showing the form, because the work uses the stored fields. On Load the form
''' starts a short timer, and the first tick picks the direction from the send flag. On success the
''' form closes itself with DialogResult OK. On failure it shows the error in the status label and
''' reveals the OK button, which closes the form with Cancel.
''' </summary>
Public Class frmLoadFile
    Dim _serialNumber As String
    Dim _i2cAddrBase As Integer
    Dim _chipType As PrecisionClock.ChipTypeOption
    Dim _fileName As String
    Dim _sendToDevice As Boolean

    ''' <summary>
    ''' Set all communication parameters to the form before load
    ''' </summary>
    ''' <param name="sendToDevice"></param>
    ''' <param name="fileName"></param>
    ''' <param name="serialNum"></param>
    ''' <param name="i2cAddrBase"></param>
    ''' <param name="chipType"></param>
    ''' 
    Public Sub SetCommParams(ByVal sendToDevice As Boolean, ByVal fileName As String, ByVal serialNum As String, ByVal i2cAddrBase As Integer, ByVal chipType As PrecisionClock.ChipTypeOption)
        _serialNumber = serialNum
        _i2cAddrBase = i2cAddrBase
        _fileName = fileName
        _chipType = chipType
        _sendToDevice = sendToDevice

        ' The flag only sets the caption here; Timer1_Tick reads it again to choose which routine
        ' runs.
        If _sendToDevice Then
            Me.Text = "Loading DSPLLs"
        Else
            Me.Text = "Reading DSPLLs"
        End If
    End Sub

    ''' <summary>
    ''' Loading form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' 
    Private Sub frmLoadFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.CenterToParent()

        ' OK stays hidden while work runs, so the user can only dismiss the form after it fails.
        Me.btnOK.Visible = False
        Me.pbarLoad.Visible = False
        ' The work starts from a timer, not from Load itself, so the form is on screen before the
        ' long blocking device calls begin.
        Me.Timer1.Interval = 5
        Me.Timer1.Start()
    End Sub

    ''' <summary>
    ''' Run parse IIC register map and load
    ''' </summary>
    '''
    Private Sub RunParseAndLoad()
        Me.lblStatus.Text = "Loading the DSPLLs... Please wait."
        ' DoEvents repaints the label before the parse, because everything below runs on the UI
        ' thread.
        Application.DoEvents()

        Dim parser As New MCUInterface.ClockFileReader()
        Dim regMapsCollection As ArrayList
        Try
            regMapsCollection = parser.ParseMultipleRegMapSections(_fileName)
            ' Device ii is written with map ii, so the file must give exactly one map for each of
            ' the four addresses. Any other count stops here and nothing is sent.
            If regMapsCollection.Count <> 4 Then
                Me.lblStatus.Text = "There are not 4 DSPLL profiles in the register map text file. Please check the file and try again."
                Me.btnOK.Visible = True
                Me.pbarLoad.Visible = False
                Exit Sub
            End If
        Catch ex As Exception
            'if this error is, part num does not match the reg file and evb, do not abort!! simply disallow comm
            Me.pbarLoad.Visible = False
            Me.lblStatus.Text = "Cannot parse the register maps to initialize the DSPLLs. " & _
                 "Please check the EVB and computer connections and try again." & Constants.vbCrLf & Constants.vbCrLf & ex.Message()
            Me.btnOK.Visible = True
            Exit Sub
        End Try

        Me.pbarLoad.Visible = True
        Me.pbarLoad.Minimum = 0
        Me.pbarLoad.Maximum = 100
        Me.pbarLoad.Value = 0


        Dim lowLevel As PrecisionClock.PrecisionClkLowLevel
        Dim ii As Integer
        lowLevel = New PrecisionClock.PrecisionClkLowLevel
        Try

            ' Each device gets its own open, write and close. With a base of 100, for example,
            ' addresses 100 to 103 receive maps 0 to 3 in turn.
            For ii = 0 To 3
                lowLevel.CommunicationMode = MCUInterface.F32xMCUCommunication.CommunicationModeType.I2C
                lowLevel.I2C_ADDRESS = _i2cAddrBase + ii

                lowLevel.Open(_serialNumber)
                lowLevel.WriteMap(CType(regMapsCollection.Item(ii), MCUInterface.RegisterMap))
                lowLevel.Close()

                ' Four steps of 25 bring the bar from 0 to exactly its maximum of 100.
                Me.pbarLoad.Value += 25
                Application.DoEvents()
            Next
        Catch ex As Exception
            ' Closes the connection in case the failure happened between Open and Close. Any
            ' devices already written keep their new maps.
            If lowLevel IsNot Nothing Then lowLevel.Close()
            Me.pbarLoad.Visible = False
            Me.lblStatus.Text = "Cannot load the register maps to initialize the DSPLLs. " & _
                 "Please check the EVB and computer connections and try again." & Constants.vbCrLf & Constants.vbCrLf & ex.Message() & ex.StackTrace
            Me.btnOK.Visible = True
            Exit Sub
        End Try

        Me.lblStatus.Text = "File open complete!"
        ' Setting DialogResult lets the caller of ShowDialog tell a completed load from the Cancel
        ' set by btnOK_Click.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Running read and save hardware register to hard disk
    ''' </summary>
    ''' 
    Private Sub RunReadAndSave()
        Me.lblStatus.Text = "Reading the DSPLLs... Please wait."
        Application.DoEvents()

        Me.pbarLoad.Visible = True
        Me.pbarLoad.Minimum = 0
        Me.pbarLoad.Maximum = 100
        Me.pbarLoad.Value = 0

        ' A bound of 3 gives four elements, one register object and one pin object for each
        ' device, indexed 0 to 3.
        Dim dllArray(3) As PrecisionClock.PrecisionClk
        Dim pinArray(3) As PrecisionClock.PrecisionClkPin
        Dim i As Integer

        Try
            'open 4 dlls and 4 pins
            For i = 0 To dllArray.Length - 1
                dllArray(i) = New PrecisionClock.PrecisionClk
                ' Every object opens with the same serial number and chip type, and only the I2C
                ' address set on the next line differs between devices.
                dllArray(i).Open(True, _chipType, _serialNumber)
                'DSPLL i sits at I2C address base + i, for example base 0x68 gives 0x68 to 0x6B
                dllArray(i).EnableI2C(True, CByte(_i2cAddrBase + i))
                dllArray(i).ReadAllRegisters()
                pinArray(i) = New PrecisionClock.PrecisionClkPin
                pinArray(i).Open(True, _chipType, _serialNumber)
                pinArray(i).ReadAllPins()
                ' Four reads of 20 leave the bar at 80, and the remaining 20 is added after the
                ' file is saved.
                Me.pbarLoad.Value += 20
                Application.DoEvents()
            Next
        Catch ex As Exception
            Me.lblStatus.Text = "Cannot initialize the register maps. Details: " & ex.Message()
            Me.pbarLoad.Visible = False
            Me.btnOK.Visible = True
            Exit Sub
        End Try

        Try
            ' The file manager gets all four register and pin objects at once, so the save happens
            ' only after every read has succeeded.
            Dim fm As New PrecisionClock.Si537xFileMgr(_chipType, dllArray, pinArray)
            fm.SaveFile(_fileName)
            Me.pbarLoad.Value += 20
        Catch ex As Exception
            Me.pbarLoad.Visible = False
            Me.btnOK.Visible = True
            Me.lblStatus.Text = "Cannot save the register map file. Details: " & ex.Message()
            Exit Sub
        End Try

        Me.lblStatus.Text = "File save complete!"
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK is visible only after an error, so clicking it reports Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so the routine runs just once, even though it pumps messages
        ' through DoEvents.
        Me.Timer1.Stop()
        If _sendToDevice Then
            Me.RunParseAndLoad()
        Else
            Me.RunReadAndSave()
        End If
    End Sub
End Class
