Imports System.IO.Ports
Imports System.Runtime.InteropServices


''' <summary>
''' Main window. Every board operation opens the selected port, does one CP210x call and closes it
''' again, so no handle stays open between clicks.
''' </summary>
Public Class Principal

    Public Const GENERIC_ALL = &H10000000
    Public Const GENERIC_READ = &H80000000
    Public Const GENERIC_WRITE = &H40000000
    Public Const GENERIC_EXECUTE = &H20000000
    Public Const OPEN_EXISTING = 3
    Public Const FILE_SHARE_READ = &H1
    Public Const FILE_SHARE_WRITE = &H2
    Public Const FILE_ATTRIBUTE_NORMAL = &H80
    ''' <summary>
    ''' This has the same numeric value as GENERIC_WRITE, but the two go in different CreateFile
    ''' parameters, so they do not clash.
    ''' </summary>
    Public Const FILE_FLAG_OVERLAPPED = &H40000000

    ''' <summary>
    ''' This handle is shared by all methods and is only meaningful between a CreateFile and the
    ''' CloseHandle that follows it in the same method.
    ''' </summary>
    Dim hUSBDevice As Integer

    Public Declare Function GetVersion Lib "kernel32" () As Long
    'Function for CreateFile
    <DllImport("kernel32.dll", EntryPoint:="CreateFile")> _
    Private Shared Function CreateFile(ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As Integer, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer
    End Function
    'Function for closing the opened Handle
    <DllImport("kernel32.dll", EntryPoint:="CloseHandle")> _
    Private Shared Function CloseHandle(ByVal hObject As Integer) As Integer
    End Function



#Region "Private Sub Read_Status"
    ''' <summary>
    ''' Read status of board
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Read_Status()
        'Reset les checkbox
        Me.chkStat1.Checked = False
        Me.chkStat2.Checked = False
        Me.chkStat3.Checked = False
        Me.chkStat4.Checked = False
        Me.chkStat5.Checked = False
        Me.chkStat6.Checked = False
        Me.chkStat7.Checked = False
        Me.chkStat8.Checked = False

        'With the read value, we disitgue the checkboxes
        Dim EtatGPIO As UInt16
        Try
            ' With nothing selected, SelectedItem is Nothing, which VB compares as equal to "", so
            ' the error message is shown instead of opening a port.
            If Me.lstRelais.SelectedItem <> "" Then
                Dim nomDriver As String = "\\.\" + Me.lstRelais.SelectedItem
                ' Share mode 0 asks for exclusive access. GENERIC_READ + GENERIC_WRITE equals
                ' &HC0000000, the same as Or, because the two bits do not overlap.
                hUSBDevice = CreateFile(nomDriver, GENERIC_READ + GENERIC_WRITE, 0, 0, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL + FILE_FLAG_OVERLAPPED, 0)
                'Read the board
                If hUSBDevice = -1 OrElse CP210x.CP210xRT_ReadLatch(hUSBDevice, EtatGPIO) <> CP210x.CP210x_SUCCESS Then
                    MessageBox.Show("Cannot read the Relay Card", "Error")
                End If
                CloseHandle(hUSBDevice)


                ' Contacts are read back on latch bits 8-15, while paths are written on bits 0-7.
                ' Position n is bit 7+n, so Position 3 is &H400.
                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_8 Then 'gpio8
                    Me.chkStat1.Checked = True 'Position1 on
                End If

                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_9 Then 'gpio9
                    Me.chkStat2.Checked = True 'Position2 on
                End If

                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_10 Then 'gpio10
                    Me.chkStat3.Checked = True 'Position3 on
                End If

                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_11 Then 'gpio11
                    Me.chkStat4.Checked = True 'Position4 on
                End If


                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_12 Then 'gpio12
                    Me.chkStat5.Checked = True 'Position5 on
                End If

                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_13 Then 'gpio13
                    Me.chkStat6.Checked = True 'Position6 on
                End If

                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_14 Then 'gpio14
                    Me.chkStat7.Checked = True 'Position7 on
                End If

                If EtatGPIO And CP210x.LatchValues.CP210x_GPIO_15 Then 'gpio15
                    Me.chkStat8.Checked = True 'Position8 on
                End If
            Else
                MessageBox.Show("No Relay Card Selected", "Error")
            End If
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here.
            MessageBox.Show(Err.Description, "Error")
        End Try
    End Sub
#End Region

#Region "Private Sub Principal_Load"
    ''' <summary>
    ''' The list must be filled first, because Read_Status needs a selected port. Setting
    ''' SelectedIndex to 0 already triggers one read through SelectedIndexChanged.
    ''' </summary>
    Private Sub Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        List_All_Connected_Cp2108()
        'While the Load Event, we read the board and put the values in the checkboxes
        Read_Status()
    End Sub
#End Region

#Region "Private Sub List_All_Connected_Cp2108"
    Private Sub List_All_Connected_Cp2108()
        Dim nomDriver As String
        Dim previous As String = Me.lstRelais.Text

        Try
            'We empty the list
            Me.lstRelais.Items.Clear()

            'For every single port we detected in windows
            For Each sp As String In SerialPort.GetPortNames()
                'we check if it is rtelrenor port
                nomDriver = "\\.\" + sp
                ' The "\\.\" device prefix lets CreateFile open ports numbered above COM9 as well.
                hUSBDevice = CreateFile(nomDriver, GENERIC_READ + GENERIC_WRITE, 0, 0, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL + FILE_FLAG_OVERLAPPED, 0)
                Dim ErreurRetour As UInt32
                Dim Valeur As Byte

                ' -1 is the invalid handle value. Ports that are busy or cannot be opened are
                ' skipped.
                If hUSBDevice <> -1 Then
                    ErreurRetour = CP210x.CP210xRT_GetPartNumber(hUSBDevice, Valeur)


                    ' Only ports whose part number query returns 0 and reports 8 are added to the
                    ' list.
                    If ErreurRetour = CP210x.CP210x_SUCCESS Then
                        If Valeur = CP210x.CP210x_CP2108_VERSION Then
                            Me.lstRelais.Items.Add(sp)
                        End If
                    End If
                End If

                'close the port
                
                CloseHandle(hUSBDevice)
            Next

            'If no CP2108 fonction detected
            If Me.lstRelais.Items.Count = 0 Then
                ' When nothing qualifies, the list stays empty with no selection, so the
                ' Read_Status call that follows in Principal_Load shows its own error too.
                MessageBox.Show("- No Relayboard connected?" & vbCrLf & _
                                    "- Driver not installed?", _
                                    "Cannot connect to Relayboard", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Warning)
            Else
                'without error, we select the port selected before, else the first element of the list
                Me.lstRelais.SelectedIndex = Math.Max(0, Me.lstRelais.Items.IndexOf(previous))
            End If


        Catch ex As Exception
            MessageBox.Show(Err.Description, "Error")
        End Try

    End Sub
#End Region

#Region "Private Sub change_status()"
    ''' <summary>
    ''' To modify the position of the PCB
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub change_status()
        Dim EtatGPIO As UInt16
        ' With the selected positions, the code put this which
        ' corresponds
        Try
            ' If no path is checked, EtatGPIO stays 0. After the inversion it becomes &HFF, the
            ' same value Aucune_Click writes.
            If Me.GPIO0.Checked = True Then 'RF port 1
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_0
            End If
            If Me.GPIO1.Checked = True Then  'RF port 2
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_1
            End If
            If Me.GPIO2.Checked = True Then   'RF port 3
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_2
            End If
            If Me.GPIO3.Checked = True Then   'RF PORT 4
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_3
            End If
            If Me.GPIO4.Checked = True Then  'RF PORT 5
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_4
            End If
            If Me.GPIO5.Checked = True Then   'RF PORT 6
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_5
            End If
            If Me.GPIO6.Checked = True Then    'RF PORT 7
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_6
            End If
            If Me.GPIO7.Checked = True Then   'RF PORT 8
                EtatGPIO = EtatGPIO Or CP210x.LatchValues.CP210x_GPIO_7
            End If

            'The switch is create with not msb gate (75499NS)
            ' evry 0 is high
            EtatGPIO = EtatGPIO Xor &HFF

            'write the decoder
            If Me.lstRelais.SelectedItem <> "" Then
                Dim nomDriver As String = "\\.\" + Me.lstRelais.SelectedItem
                hUSBDevice = CreateFile(nomDriver, GENERIC_READ + GENERIC_WRITE, 0, 0, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL + FILE_FLAG_OVERLAPPED, 0)
                ' Mask &HFF limits the write to GPIO 0-7. The value is inverted first, so only the
                ' selected path's bit is low. For example, RF Path 3 gives &H04, which is written
                ' as &HFB.
                CP210x.CP210xRT_WriteLatch(hUSBDevice, &HFF, EtatGPIO)
                CloseHandle(hUSBDevice)
                ' add a little delay, windows function is quicker than
                ' the switch
                Threading.Thread.Sleep(50)
                ' Reading back after the 50 ms pause shows the contacts as the board actually set
                ' them, not as requested. The pause blocks the UI thread.
                Read_Status()
            Else
                MessageBox.Show("No Relay-Car Selected", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(Err.Description, "Error")
        End Try
    End Sub
#End Region

#Region "Event Private Sub chkRelays_ONOFF_CheckedChanged"
    ''' <summary>
    ''' when we make a click on a check box,
    ''' we send to the board the sattus selected
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkRelays_ONOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPIO0.CheckedChanged, GPIO1.CheckedChanged, GPIO2.CheckedChanged, GPIO3.CheckedChanged, GPIO4.CheckedChanged, GPIO5.CheckedChanged, GPIO6.CheckedChanged, GPIO7.CheckedChanged
        ' This runs for every radio button whose state changes, so switching paths runs
        ' change_status for the button being unchecked and the one being checked. Checking None
        ' also unchecks the current path and ends up here.
        change_status()
    End Sub
#End Region

#Region "Event Private Sub Aucune_Click"

    ''' <summary>
    ''' when we make a click, the status off 
    ''' is validate, and we send to the board the status !
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>


    Private Sub Aucune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aucune.Click

        Try

            If Me.lstRelais.SelectedItem <> "" Then
                Dim nomDriver As String = "\\.\" + Me.lstRelais.SelectedItem
                hUSBDevice = CreateFile(nomDriver, GENERIC_READ + GENERIC_WRITE, 0, 0, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL + FILE_FLAG_OVERLAPPED, 0)
                ' Setting all eight outputs high selects no path.
                CP210x.CP210xRT_WriteLatch(hUSBDevice, &HFF, &HFF)
                CloseHandle(hUSBDevice)
                Threading.Thread.Sleep(50)
                Read_Status()
            End If
        Catch ex As Exception
            MessageBox.Show(Err.Description, "Error")
        End Try
    End Sub
#End Region

#Region "Event Private Sub lstRelais_Click "
    ''' <summary>
    ''' Relist the COMBOBOX
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstRelais_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lstRelais.Click
        ' Each click rebuilds the list and keeps the port chosen before while it is still listed.
        List_All_Connected_Cp2108()
    End Sub
#End Region

#Region "Event Private Sub lstRelais_SelectedIndexChanged "
    ''' <summary>
    ''' When we change the com port in the combobox
    ''' we read the indicators
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstRelais_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstRelais.SelectedIndexChanged
        Read_Status()
    End Sub
#End Region

#Region "Event Private Sub Button_Readserialnumber_Click"
    ' Read the USB serial number
    Private Sub Button_Readserialnumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Readserialnumber.Click
        Dim Valeur As Byte
        Dim serialNumber As String = Space(50)

        Try
            If Me.lstRelais.SelectedItem <> "" Then
                Dim nomDriver As String = "\\.\" + Me.lstRelais.SelectedItem
                hUSBDevice = CreateFile(nomDriver, GENERIC_READ + GENERIC_WRITE, 0, 0, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL + FILE_FLAG_OVERLAPPED, 0)
                ' The string starts as 50 spaces. It is shown as it comes back, without using the
                ' length returned in Valeur.
                CP210x.CP210xRT_GetDeviceSerialNumber(hUSBDevice, serialNumber, Valeur, True)
                txt_serial.Text = serialNumber
                CloseHandle(hUSBDevice)
            End If
        Catch ex As Exception
            MessageBox.Show(Err.Description, "Error")
        End Try
    End Sub
#End Region

#Region "Event Private Sub Button_Read_Productstring_Click"
    ' Read the USB product string
    Private Sub Button_Read_Productstring_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Read_Productstring.Click
        Dim Valeur As Byte
        Dim productString As String = Space(50)

        Try
            If Me.lstRelais.SelectedItem <> "" Then
                Dim nomDriver As String = "\\.\" + Me.lstRelais.SelectedItem
                hUSBDevice = CreateFile(nomDriver, GENERIC_READ + GENERIC_WRITE, 0, 0, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL + FILE_FLAG_OVERLAPPED, 0)
                CP210x.CP210xRT_GetDeviceProductString(hUSBDevice, productString, Valeur, True)
                txt_product.Text = productString
                CloseHandle(hUSBDevice)
            End If
        Catch ex As Exception
            MessageBox.Show(Err.Description, "Error")
        End Try
    End Sub
#End Region

#Region "Event Private Sub Button_Read_Partnumber_Click"
    ' Read the USB Partnumber
    Private Sub Button_Read_Partnumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Valeur As Byte
        Try
            If Me.lstRelais.SelectedItem <> "" Then
                Dim nomDriver As String = "\\.\" + Me.lstRelais.SelectedItem
                hUSBDevice = CreateFile(nomDriver, GENERIC_READ + GENERIC_WRITE, 0, 0, OPEN_EXISTING, FILE_ATTRIBUTE_NORMAL + FILE_FLAG_OVERLAPPED, 0)
                CP210x.CP210xRT_GetPartNumber(hUSBDevice, Valeur)
                CloseHandle(hUSBDevice)
            End If
        Catch ex As Exception
            MessageBox.Show(Err.Description, "Error")
        End Try
    End Sub
#End Region

#Region "Event Private Sub LinkLabel1_LinkClicked"
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            VisitLink()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub
#End Region

#Region "Open TELRENOR.COM web site"
    Public Sub VisitLink()
        ' Change the color of the link text by setting LinkVisited
        ' to True.
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.Telrenor.com")
    End Sub
#End Region

End Class
