''' <summary>
''' Drives Form1 through its controls as a user would and checks what it writes to its text boxes
''' and the message boxes it shows. xUnit builds a new instance for each test, so every test gets a
''' fresh form that the constructor shows and Dispose releases. Modal windows block the calling
''' code, so WinForms timers on the test thread find and close them while a click is running.
''' WhileShown collects message box texts this way, and the menu tests use the same approach for the
''' main loop and the About dialog.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1

    Public Sub New()
        ' PerformClick only clicks a button that can be selected, which needs the form to be
        ' visible.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>Sets the inputs as a user would, clicks Calculate and returns the text of each
    ''' message box shown, closing it.</summary>
    Private Function Calculate(disks As Integer, diskSize As String, level As String) As List(Of String)
        form.txtNumberofDisks.Value = disks
        form.txtDiskSize.Text = diskSize
        form.comboxRAIDLevel.SelectedItem = level
        Return WhileShown(Sub() form.btnCalculate.PerformClick())
    End Function

    ''' <summary>
    ''' A 50 ms timer polls the open forms while the action runs; each tick records the private
    ''' msgbox_text of every form whose type is named MessageBoxForm, then closes it so the blocked
    ''' click can return. The list holds texts in closing order and is empty if no box appeared.
    ''' </summary>
    Private Shared Function WhileShown(action As Action) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.OfType(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            ' Disposing stops the timer, so it cannot close forms in later message loops.
            timer.Dispose()
        End Try
        Return messages
    End Function

    <Fact>
    Public Sub Start_OpensForm1WithItsIcon()
        Dim appType = GetType(Form1).Assembly.GetType("WindowsApplication1.My.MyApplication")
        Dim app = Activator.CreateInstance(appType)
        appType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As Form1 = appType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        Assert.Equal("RAID Calculator", main.Text)
        ' A plain Form returns the shared default icon, so a different instance shows that Form1
        ' sets its own.
        Assert.NotSame(New Form().Icon, main.Icon)
    End Sub

    ''' <summary>
    ''' Default disks are 500 GB, e.g. RAID 5 on 4 disks gives (4−1)×500 = 1500 GB and 1.5 TB; the
    ''' last row gives 4×2147483647 = 8589934588 GB, showing GB isn't limited to Integer and TB is
    ''' rounded to one decimal.
    ''' </summary>
    <Theory>
    <InlineData("RAID 0", 4, "2000", "2")>
    <InlineData("RAID 1", 4, "1000", "1")>
    <InlineData("RAID 5", 4, "1500", "1.5")>
    <InlineData("RAID 0+1", 6, "1500", "1.5")>
    <InlineData("RAID 10", 8, "2000", "2")>
    <InlineData("RAID 50", 6, "2000", "2")>
    <InlineData("RAID 6", 5, "1500", "1.5")>
    <InlineData("RAID 0", 4, "8589934588", "8589934.6", "2147483647")>
    Public Sub Calculate_WritesUsableSizeInGBAndTB(level As String, disks As Integer, gb As String, tb As String, Optional diskSize As String = "500")
        Assert.Empty(Calculate(disks, diskSize, level))
        Assert.Equal(gb, form.txtCapacityGB.Text)
        Assert.Equal(tb, form.txtCapacityTB.Text)
    End Sub

    <Theory>
    <InlineData("RAID 1", 2)>
    <InlineData("RAID 5", 3)>
    <InlineData("RAID 0+1", 4)>
    <InlineData("RAID 10", 4)>
    <InlineData("RAID 50", 6)>
    <InlineData("RAID 6", 4)>
    Public Sub Calculate_BelowTheDiskMinimumKeepsThePreviousResult(level As String, minimum As Integer)
        ' Calculating at the minimum first fills the GB box, so the short input can be seen to
        ' leave it unchanged rather than clear it.
        Assert.Empty(Calculate(minimum, "100", level))
        Dim shown = form.txtCapacityGB.Text
        Assert.Equal({level & " requires a minimum of " & minimum & " disks"}, Calculate(minimum - 1, "100", level))
        Assert.Equal(shown, form.txtCapacityGB.Text)
    End Sub

    <Theory>
    <InlineData(0, "500", "RAID 0", "Please select more than 1 disk")>
    <InlineData(4, "", "RAID 0", "Please enter a disk size")>
    <InlineData(4, "99999999999", "RAID 0", "Please enter a smaller disk size")>
    <InlineData(4, "500", Nothing, "Please choose a RAID level")>
    Public Sub Calculate_InputChecksWriteNoResult(disks As Integer, diskSize As String, level As String, message As String)
        Assert.Equal({message}, Calculate(disks, diskSize, level))
        ' The form starts empty, so empty text means no result was written.
        Assert.Equal("", form.txtCapacityGB.Text)
    End Sub

    <Fact>
    Public Sub DiskSize_KeepsOnlyDigits()
        form.txtDiskSize.Text = "50"
        ' The typed letter is dropped and the digits kept, giving 500.
        form.txtDiskSize.AppendText("x0")
        Assert.Equal("500", form.txtDiskSize.Text)
    End Sub

    <Fact>
    Public Sub FileExit_ClosesTheMainForm()
        Dim ticks = 0
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   timer.Interval = 2000
                                   ' Application.Run blocks until the form closes; the second
                                   ' tick, at 2000 ms, only comes if Exit left the form open,
                                   ' closes it so the test ends and fails on the count.
                                   If ticks = 1 Then form.ExitToolStripMenuItem.PerformClick() Else form.Close()
                               End Sub
        timer.Start()
        Application.Run(form)
        timer.Dispose()
        Assert.Equal(1, ticks)
    End Sub

    <Fact>
    Public Sub HelpAbout_OpensDialog1AndOkClosesIt()
        Dim shown As Dialog1 = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' If OK left the dialog open, the next tick closes it so the
                                   ' click can return.
                                   If shown IsNot Nothing Then shown.Close() : Return
                                   shown = Application.OpenForms.OfType(Of Dialog1).SingleOrDefault()
                                   timer.Interval = 2000
                                   If shown IsNot Nothing Then CType(shown.Controls("OK_Button"), Button).PerformClick()
                               End Sub
        timer.Start()
        ' The timer can only tick while this click runs a message loop, so the checks below rely
        ' on the dialog being shown modally.
        form.AboutToolStripMenuItem.PerformClick()
        timer.Dispose()
        Assert.Equal("About", shown.Text)
        Assert.Equal(DialogResult.OK, shown.DialogResult)
        Assert.False(shown.Visible)
    End Sub
End Class
