''' <summary>
''' Turns a disk count, a per-disk size and a chosen RAID level into usable capacity, shown in the
''' same unit as the input and divided by 1000 to one decimal. The size box strips non-digits as the
''' user types, so the calculation only has to reject an empty box or a number too big for Int32.
''' Clicking Calculate runs CalcRAID, which checks the inputs in order and stops at the first
''' problem, focusing the control at fault. Each RAID level then checks its own minimum disk count
''' before writing both result boxes. The menu handlers close the app, open the RAID article on
''' Wikipedia or show the about dialog.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        CalcRAID()
    End Sub

    Private Sub txtNumberofDisks_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtNumberofDisks.ValueChanged


    End Sub

    Private Sub txtDiskSize_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDiskSize.TextChanged
        Dim validInput As String = "1234567890"
        Dim fixedText As String = txtDiskSize.Text
        ' The caret position is read before Text is reassigned, because that assignment moves the
        ' caret to the start.
        Dim selectionLocation As Integer = Me.txtDiskSize.SelectionStart
        Dim charactersRemoved As Integer
        Dim charTest As String
        Dim i As Integer

        For i = 0 To txtDiskSize.Text.Length - 1
            charTest = txtDiskSize.Text.Substring(i, 1)
            ' Replace removes every copy of a bad character at once, but the count still rises
            ' once per position. For example, "1a2a" keeps "12" and removes 2 characters.
            If Not validInput.Contains(charTest) Then
                fixedText = fixedText.Replace(charTest, String.Empty)
                charactersRemoved += 1
            End If
        Next

        ' Setting Text raises this event again; on that pass every character is a digit, so
        ' nothing changes.
        txtDiskSize.Text = fixedText
        ' This moves the caret back by the number of characters removed. Typing "12x" with the
        ' caret at 3 leaves "12" with the caret at 2.
        Me.txtDiskSize.Select((selectionLocation - charactersRemoved), 0)
    End Sub

    Sub CalcRAID()

        ' Only zero is refused here; a single disk passes and is allowed only for RAID 0.
        If Me.txtNumberofDisks.Value = 0 Then
            MsgBox("Please select more than 1 disk", vbExclamation + vbOKOnly)
            txtNumberofDisks.Focus()
            Exit Sub
        ElseIf txtDiskSize.Text = "" Then
            MsgBox("Please enter a disk size", vbExclamation + vbOKOnly)
            txtDiskSize.Focus()
            Exit Sub
        ElseIf Not Int32.TryParse(txtDiskSize.Text, Nothing) Then
            MsgBox("Please enter a smaller disk size", vbExclamation + vbOKOnly)
            txtDiskSize.Focus()
            Exit Sub
        ElseIf Me.comboxRAIDLevel.SelectedItem = "" Then
            MsgBox("Please choose a RAID level", vbExclamation + vbOKOnly)
            Me.comboxRAIDLevel.Focus()
            Exit Sub

        Else
            Dim ANSDisks As Integer
            ' Long makes the disk size times disk count product a Long, so it does not overflow
            ' Int32.
            Dim ANSDiskSize As Long
            ' Object holds either a Long product or a Double quotient from "/", and either is
            ' written to the text boxes.
            Dim FinalResult As Object

            ANSDisks = Int32.Parse(Me.txtNumberofDisks.Value)
            ANSDiskSize = Int32.Parse(txtDiskSize.Text)

            Select Case Me.comboxRAIDLevel.SelectedItem

                Case "RAID 0"
                    FinalResult = ANSDiskSize * ANSDisks
                    txtCapacityGB.Text = FinalResult
                    ' Example: 1500 gives 1.5 here.
                    txtCapacityTB.Text = Math.Round(FinalResult / 1000, 1)

                Case "RAID 1"
                    If ANSDisks < 2 Then
                        MsgBox("RAID 1 requires a minimum of 2 disks", vbExclamation + vbOKOnly)
                        Me.txtNumberofDisks.Focus()
                        Exit Sub
                    End If

                    ' Mirroring halves raw space: 4 disks of 500 give 1000, shown as 1 in the TB
                    ' box.
                    FinalResult = (ANSDiskSize * ANSDisks) / 2
                    txtCapacityGB.Text = FinalResult
                    txtCapacityTB.Text = Math.Round(FinalResult / 1000, 1)

                Case "RAID 5"
                    If ANSDisks < 3 Then
                        MsgBox("RAID 5 requires a minimum of 3 disks", vbExclamation + vbOKOnly)
                        Me.txtNumberofDisks.Focus()
                        Exit Sub
                    End If

                    ' One disk's worth goes to parity: 4 × 2000 − 2000 = 6000.
                    FinalResult = (ANSDiskSize * ANSDisks) - ANSDiskSize
                    txtCapacityGB.Text = FinalResult
                    txtCapacityTB.Text = Math.Round(FinalResult / 1000, 1)

                Case "RAID 0+1"
                    If ANSDisks < 4 Then
                        MsgBox("RAID 0+1 requires a minimum of 4 disks", vbExclamation + vbOKOnly)
                        Me.txtNumberofDisks.Focus()
                        Exit Sub
                    End If

                    FinalResult = (ANSDiskSize * ANSDisks) / 2
                    txtCapacityGB.Text = FinalResult
                    txtCapacityTB.Text = Math.Round(FinalResult / 1000, 1)

                Case "RAID 10"
                    If ANSDisks < 4 Then
                        MsgBox("RAID 10 requires a minimum of 4 disks", vbExclamation + vbOKOnly)
                        Me.txtNumberofDisks.Focus()
                        Exit Sub
                    End If

                    FinalResult = (ANSDiskSize * ANSDisks) / 2
                    txtCapacityGB.Text = FinalResult
                    txtCapacityTB.Text = Math.Round(FinalResult / 1000, 1)

                Case "RAID 50"
                    If ANSDisks < 6 Then
                        MsgBox("RAID 50 requires a minimum of 6 disks", vbExclamation + vbOKOnly)
                        Me.txtNumberofDisks.Focus()
                        Exit Sub
                    End If

                    ' Two disks' worth are subtracted: 6 × 1000 − 2000 = 4000.
                    FinalResult = (ANSDiskSize * ANSDisks) - (2 * ANSDiskSize)
                    txtCapacityGB.Text = FinalResult
                    txtCapacityTB.Text = Math.Round(FinalResult / 1000, 1)
                Case "RAID 6"
                    If ANSDisks < 4 Then
                        MsgBox("RAID 6 requires a minimum of 4 disks", vbExclamation + vbOKOnly)
                        Me.txtNumberofDisks.Focus()
                        Exit Sub
                    End If

                    ' Two disks hold parity: 5 disks of 1000 give 3000.
                    FinalResult = ((ANSDisks - 2) * ANSDiskSize)
                    txtCapacityGB.Text = FinalResult
                    txtCapacityTB.Text = Math.Round(FinalResult / 1000, 1)


            End Select
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closing the main form ends the message loop. Application.Exit then closes any other open
        ' forms as well.
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub RAIDWikipediaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RAIDWikipediaToolStripMenuItem.Click
        Process.Start("http://en.wikipedia.org/wiki/RAID")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Opens the about dialog modally, so the main form is blocked until it closes.
        Dialog1.ShowDialog()
    End Sub
End Class
