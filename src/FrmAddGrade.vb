''' <summary>
''' Collects letter grades A to E from radio buttons or key presses, keeps them in AryGradeAlp, and
''' after each addition recomputes the numeric average (A=4 down to E=0), the letters on either side
''' of it, and where a marker line sits across PnlAvg. BtnAddGrade_Click runs the steps in a fixed
''' order, and each step passes its result to the next through shared fields: selectedgrade,
''' AlptoNum, GradeAvgNum, percentage and highGrade. The Load handler doubles as the reset for the
''' Reset button and the Escape key. While the title box has focus, keyboard grade shortcuts are
''' switched off.
''' </summary>
Public Class FrmAddGrade
    Dim AryGradeAlp As New ArrayList
    Dim AlptoNum As Integer, GradeAvgNum As Decimal
    Dim selectedgrade As String
    ''' <summary>
    ''' Counts grades added and is shown in TxtIncrement; a reset sets it to Nothing, which is 0 for
    ''' an Integer, so the first add shows 1.
    ''' </summary>
    Dim incrementer As Integer = 0
    Dim sum As Integer
    Dim amt As Integer
    Dim highGrade, lowGrade As String
    Dim percentage As Decimal
    Dim total As Integer
    Dim roundedDown As Integer
    Dim remainder As Decimal
    ''' <summary>
    ''' lineY stays at Nothing, which is 0, so only the horizontal position of the marker changes.
    ''' </summary>
    Dim lineY, lineX As Decimal
    Dim TitleEntered As Boolean


    Private Sub FrmAddGrade_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtIncrement.Text = 1
        ListGrades.Items.Clear()
        TxtTitle.Clear()
        lineY = Nothing
        ' Starts the marker at the panel's centre before any grade exists.
        lineX = PnlAvg.Width / 2
        LinAvg.Location = New Point(lineX, lineY)
        AlptoNum = Nothing
        GradeAvgNum = Nothing
        selectedgrade = ""
        incrementer = Nothing
        sum = Nothing
        amt = Nothing
        highGrade = ""
        lowGrade = ""
        percentage = Nothing
        roundedDown = Nothing
        remainder = Nothing
        AryGradeAlp.Clear()

        ' TxtIncrement was just set to "1", so every reset preselects C.
        If TxtIncrement.Text = "1" Then
            RdbC.Checked = True
        End If

    End Sub

    Private Sub FrmAddGrade_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Skipped while the title box has focus, so letters typed into the title do not change the
        ' selected grade.
        If Not TitleEntered Then
            If e.KeyCode = Keys.A Then
                RdbA.Checked = True
            ElseIf e.KeyCode = Keys.B Then
                RdbB.Checked = True
            ElseIf e.KeyCode = Keys.C Then
                RdbC.Checked = True
            ElseIf e.KeyCode = Keys.D Then
                RdbD.Checked = True
            ElseIf e.KeyCode = Keys.E Then
                RdbE.Checked = True
            ElseIf e.KeyCode = Keys.D1 Then
                RdbA.Checked = True
            ElseIf e.KeyCode = Keys.D2 Then
                RdbB.Checked = True
            ElseIf e.KeyCode = Keys.D3 Then
                RdbC.Checked = True
            ElseIf e.KeyCode = Keys.D4 Then
                RdbD.Checked = True
            ElseIf e.KeyCode = Keys.D5 Then
                RdbE.Checked = True
            ElseIf e.KeyCode = Keys.Escape Then
                FrmAddGrade_Load(sender, e)

            End If
        End If

    End Sub


    Private Sub BtnAddGrade_Click(sender As Object, e As EventArgs) Handles BtnAddGrade.Click

        ' The list is rebuilt from the array each time, so it always shows AryGradeAlp in the
        ' order grades were added.
        ListGrades.Items.Clear()

        FindSelectedGrade()
        AddGradetoArray()
        Dim objgrade As Object
        For Each objgrade In AryGradeAlp
            ListGrades.Items.Add(objgrade)
        Next

        ' FindAverage sets GradeAvgNum and percentage, which the next three calls read, so it must
        ' run first.
        FindAverage()
        convertBack()
        FindPercentage()
        FindLineLocation()

        incrementer = incrementer + 1
        TxtIncrement.Text = incrementer.ToString()
    End Sub

    Private Sub FindSelectedGrade()

        ' If no button is checked, selectedgrade keeps its previous value and that grade is added
        ' again.
        If RdbA.Checked = True Then
            selectedgrade = "A"
        ElseIf RdbB.Checked = True Then
            selectedgrade = "B"
        ElseIf RdbC.Checked = True Then
            selectedgrade = "C"
        ElseIf RdbD.Checked = True Then
            selectedgrade = "D"
        ElseIf RdbE.Checked = True Then
            selectedgrade = "E"

        End If

    End Sub
    Private Sub AddGradetoArray()

        AryGradeAlp.Add(selectedgrade)

    End Sub
    Private Sub FindAverage()
        sum = 0
        amt = AryGradeAlp.Count
        total = 0

        Dim objgrade As Object


        Dim lstNum As New List(Of Integer)


        For Each objgrade In AryGradeAlp
            ' Convert writes its result into the shared field AlptoNum instead of returning it, so
            ' the field is read straight after each call.
            Convert(objgrade)
            lstNum.Add(AlptoNum)
        Next

        For Each gradeNUM In lstNum
            sum = sum + gradeNUM
        Next

        ' For example, A, B and E give 4+3+0=7, and 7/3 is about 2.333.
        GradeAvgNum = sum / amt

        ' This is the fraction of the top score of 4, so 2.333 gives about 0.583.
        percentage = GradeAvgNum / 4

    End Sub

    ''' <summary>
    ''' Grade is untyped, so the comparisons are late-bound; a value that is not A to E shows a
    ''' message and leaves AlptoNum unchanged.
    ''' </summary>
    Private Sub Convert(ByRef Grade)

        If Grade = "A" Then
            AlptoNum = 4
        ElseIf Grade = "B" Then
            AlptoNum = 3
        ElseIf Grade = "C" Then
            AlptoNum = 2
        ElseIf Grade = "D" Then
            AlptoNum = 1
        ElseIf Grade = "E" Then
            AlptoNum = 0
        Else
            MessageBox.Show("errorCON")
        End If

    End Sub

    Private Sub convertBack()

        ' Ceiling gives the letter at or above the average and Floor the letter at or below it, so
        ' 2.333 gives B high and C low; a whole-number average gives the same letter for both.
        If Math.Ceiling(GradeAvgNum) = 4 Then
            highGrade = "A"
        ElseIf Math.Ceiling(GradeAvgNum) = 3 Then
            highGrade = "B"
        ElseIf Math.Ceiling(GradeAvgNum) = 2 Then
            highGrade = "C"
        ElseIf Math.Ceiling(GradeAvgNum) = 1 Then
            highGrade = "D"
        ElseIf Math.Ceiling(GradeAvgNum) = 0 Then
            highGrade = "E"

        Else

            MessageBox.Show("errorCEI")

        End If

        If Math.Floor(GradeAvgNum) = 4 Then
            lowGrade = "A"
        ElseIf Math.Floor(GradeAvgNum) = 3 Then
            lowGrade = "B"
        ElseIf Math.Floor(GradeAvgNum) = 2 Then
            lowGrade = "C"
        ElseIf Math.Floor(GradeAvgNum) = 1 Then
            lowGrade = "D"
        ElseIf Math.Floor(GradeAvgNum) = 0 Then
            lowGrade = "E"

        Else

            MessageBox.Show("errorFLO")

        End If


    End Sub
    Private Sub FindPercentage()
        ' For 2.333 this gives 2 and a remainder of 0.333.
        roundedDown = Math.Floor(GradeAvgNum)
        remainder = GradeAvgNum - roundedDown


    End Sub
    Private Sub FindLineLocation()

        If highGrade = "E" Then

            ' X is measured back from the right edge, so an all-A average of 1.0 puts the marker
            ' at 0 and an all-E average puts it at the right edge. The extra 5 pixels pull it
            ' inside the panel. For a width of 200 and 0.583, x is about 83.
            lineX = PnlAvg.Width - PnlAvg.Width * percentage - 5

            LinAvg.Location = New Point(lineX, lineY)

        Else
            lineX = PnlAvg.Width - PnlAvg.Width * percentage
            LinAvg.Location = New Point(lineX, lineY)

        End If


    End Sub

    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click

        FrmAddGrade_Load(sender, e)

    End Sub

    Private Sub TxtTitle_TextChanged(sender As Object, e As EventArgs) Handles TxtTitle.TextChanged

        ' The placeholder label is shown only while the title is empty.
        If TxtTitle.Text <> "" Then
            LblPlaceholder.Visible = False
        Else
            LblPlaceholder.Visible = True
        End If

    End Sub

    Private Sub TxtTitle_Enter(sender As Object, e As EventArgs) Handles TxtTitle.Enter

        If TxtTitle.Text = "" Then
            LblPlaceholder.Visible = False
        End If
        ' Turns off the keyboard grade shortcuts while the title is being edited.
        TitleEntered = True
    End Sub

    Private Sub TxtTitle_Leave(sender As Object, e As EventArgs) Handles TxtTitle.Leave

        If TxtTitle.Text = "" Then
            LblPlaceholder.Visible = True
        End If

        ' Turns the shortcuts back on once focus leaves the title box.
        TitleEntered = False
    End Sub

    Private Sub BtnScnSht_Click(sender As Object, e As EventArgs) Handles BtnScnSht.Click

        Using save As SaveFileDialog = New SaveFileDialog()
            ' Configure save file dialog
            save.Filter = "PNG Files|*.png|JPEG Files|*.jpg"
            ' Show dialog and get user response
            If save.ShowDialog() = DialogResult.OK Then
                ' Capture screenshot
                Dim rect As Rectangle = New Rectangle(Me.Location, Me.Size)
                ' Copies the screen area the form covers at its current screen location, so
                ' anything drawn over the form is captured too.
                Dim bmp As Bitmap = New Bitmap(rect.Width, rect.Height)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.CopyFromScreen(Me.Location, Point.Empty, rect.Size)
                End Using

                ' Save screenshot to file
                Try
                    ' FilterIndex counts from 1, so 2 is the JPEG entry; any other choice saves as
                    ' PNG.
                    bmp.Save(save.FileName, If(save.FilterIndex = 2, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png))
                    MessageBox.Show("Screenshot saved successfully!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("An error occurred while saving the screenshot: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                bmp.Dispose()
            End If
        End Using
    End Sub

    Private Sub FrmAddGrade_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        ' Clicking the form background moves focus off the title box, which runs its Leave handler
        ' and turns the shortcuts back on.
        BtnAddGrade.Focus()
    End Sub

   
End Class
