Imports System.IO.Ports
Imports System.Reflection
Imports Interface_USB_V2

''' <summary>
''' Drives real Principal windows against the board stand-in of stubs/, one fresh board folder a
''' test. Message boxes are closed as they open and their captions kept in Captions.
''' </summary>
Public Class PrincipalTests
    Implements IDisposable

    ''' <summary>
    ''' Index 0 of an empty port list throws, so every test needs at least one serial port present;
    ''' all board files are written under this one name.
    ''' </summary>
    Private ReadOnly Port As String = SerialPort.GetPortNames()(0)
    Private ReadOnly Boards As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Captions As New List(Of String)
    ''' <summary>
    ''' Ticks every 100 ms while windows are open, so message boxes raised during Show or a click
    ''' are closed before the assertions after them run.
    ''' </summary>
    Private ReadOnly Closer As New Timer With {.Interval = 100}
    Private ReadOnly Windows As New List(Of Principal)

    Public Sub New()
        Directory.CreateDirectory(Boards)
        ' Set before any Principal is built, so each window of this test sees this instance's
        ' folder.
        Environment.SetEnvironmentVariable("CP210X_BOARDS", Boards)
        AddHandler Closer.Tick, Sub()
                                    ' Closing a form changes OpenForms, so the loop stops after
                                    ' one box; a second box waits for the next tick.
                                    For Each box As Form In Application.OpenForms
                                        If Not TypeOf box Is Principal Then
                                            Captions.Add(box.Text)
                                            box.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        Closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        For Each window In Windows
            window.Dispose()
        Next
        ' Runs after the windows are disposed, and removes the folder with every board file in it.
        Directory.Delete(Boards, True)
    End Sub

    Private Sub WriteBoard(partNumber As Integer)
        ' Keeps only the text after the last slash or backslash: "/dev/ttyUSB0" gives "ttyUSB0",
        ' and "COM3" (no separator, index -1 plus 1 is 0) stays "COM3".
        Dim name = Port.Substring(Port.LastIndexOfAny({"/"c, "\"c}) + 1)
        ' The three lines are the part number, the serial number and the product string that the
        ' later assertions read back.
        File.WriteAllLines(Path.Combine(Boards, name), {partNumber.ToString(), "SN-0042", "SP8T Test Switch"})
    End Sub

    ''' <summary>
    ''' Each window is recorded for Dispose; Show is what runs its start-up code.
    ''' </summary>
    Private Function Open() As Principal
        Dim window As New Principal()
        Windows.Add(window)
        window.Show()
        Return window
    End Function

    Private Shared Function Positions(window As Principal) As Integer()
        Dim boxes = {window.chkStat1, window.chkStat2, window.chkStat3, window.chkStat4,
                     window.chkStat5, window.chkStat6, window.chkStat7, window.chkStat8}
        ' Turns checked boxes into 1-based positions; with only chkStat3 checked the result is
        ' {3}.
        Return Enumerable.Range(1, 8).Where(Function(n) boxes(n - 1).Checked).ToArray()
    End Function

    <Fact>
    Public Sub StartListsThePartEightBoardAndSelectsIt()
        WriteBoard(8)
        Dim window = Open()
        Assert.Equal("SP8T USB rev1.0", window.Text)
        Assert.NotNull(window.PictureBox1.Image)
        Assert.NotNull(window.Icon)
        Assert.Equal({Port}, window.lstRelais.Items.Cast(Of String)())
        Assert.Equal(0, window.lstRelais.SelectedIndex)
        Assert.Empty(Positions(window))
        Assert.Empty(Captions)
    End Sub

    <Fact>
    Public Sub AnotherPartNumberIsLeftOutWithAWarning()
        WriteBoard(2)
        Dim window = Open()
        Assert.Empty(window.lstRelais.Items)
        Assert.Equal({"Cannot connect to Relayboard", "Error"}, Captions)
    End Sub

    <Fact>
    Public Sub RfPathShowsOnlyItsPosition()
        WriteBoard(8)
        Dim window = Open()
        ' GPIO2 is expected to light position 3, one above its own number.
        window.GPIO2.Checked = True
        Assert.Equal({3}, Positions(window))
        ' Checking another path must leave only the new position, 7.
        window.GPIO6.Checked = True
        Assert.Equal({7}, Positions(window))
    End Sub

    <Fact>
    Public Sub NoneClearsThePath()
        WriteBoard(8)
        Dim window = Open()
        window.GPIO4.Checked = True
        window.Aucune.PerformClick()
        Assert.Empty(Positions(window))
    End Sub

    <Fact>
    Public Sub StartReadsThePathTheBoardHolds()
        WriteBoard(8)
        Open().GPIO4.Checked = True
        ' A second, fresh window must show the path the first one set.
        Assert.Equal({5}, Positions(Open()))
    End Sub

    <Fact>
    Public Sub SerialNumberAndSwitchIdShowTheBoardStrings()
        WriteBoard(8)
        Dim window = Open()
        window.Button_Readserialnumber.PerformClick()
        window.Button_Read_Productstring.PerformClick()
        Assert.Equal("SN-0042", window.txt_serial.Text.Trim())
        Assert.Equal("SP8T Test Switch", window.txt_product.Text.Trim())
    End Sub

    <Fact>
    Public Sub SelectorClickListsTheBoardsAgain()
        ' No board file exists yet, so the first listing raises the warning.
        Dim window = Open()
        Assert.Empty(window.lstRelais.Items)
        Assert.Equal("Cannot connect to Relayboard", Captions(0))
        WriteBoard(8)
        ' OnClick is protected, so it is called through reflection to raise Click without a mouse.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window.lstRelais, {EventArgs.Empty})
        Assert.Equal({Port}, window.lstRelais.Items.Cast(Of String)())
    End Sub

End Class
