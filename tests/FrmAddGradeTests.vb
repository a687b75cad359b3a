''' <summary>
''' Each test shows a real FrmAddGrade, so its Load handler runs, and drives it through its
''' controls and events as a user does.
''' </summary>
Public Class FrmAddGradeTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh form, because xUnit builds a new instance of the class for every test
    ''' and disposes it afterwards.
    ''' </summary>
    ReadOnly Form As New FrmAddGrade()

    Public Sub New()
        ' Showing the form raises its Load handler, and DoEvents pumps the pending messages so the
        ' tests see the loaded state rather than the designer's initial one.
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers too; when no control has the name, indexing the empty result
        ' throws, so a misspelt name fails the test loudly.
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Runs one of the form's protected event paths, as Windows Forms does.</summary>
    Sub CallProtected(method As String, argument As Object)
        ' Reflection reaches the non-public handler by name and invokes it on the shown form, the
        ' way Windows Forms would on input.
        GetType(Form).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {argument})
    End Sub

    Sub Press(key As Keys)
        CallProtected("OnKeyDown", New KeyEventArgs(key))
    End Sub

    Sub Add(radio As String)
        Find(Of RadioButton)(radio).Checked = True
        Find(Of Button)("BtnAddGrade").PerformClick()
    End Sub

    ReadOnly Property Marker As Integer
        Get
            Return Find(Of PictureBox)("LinAvg").Left
        End Get
    End Property

    ReadOnly Property BarWidth As Integer
        Get
            Return Find(Of Panel)("PnlAvg").Width
        End Get
    End Property

    Function Grades() As String()
        Return Find(Of ListBox)("ListGrades").Items.Cast(Of String)().ToArray()
    End Function

    Sub AssertCleared()
        ' Checks the form's reset state: the increment box reads "1", C is selected, the list and
        ' title are empty, and the marker sits mid-bar.
        Assert.Equal("1", Find(Of TextBox)("TxtIncrement").Text)
        Assert.True(Find(Of RadioButton)("RdbC").Checked)
        Assert.Empty(Grades())
        Assert.Equal("", Find(Of TextBox)("TxtTitle").Text)
        ' CInt rounds halves to even, so a 301-pixel bar expects the marker at 150.
        Assert.Equal(CInt(BarWidth / 2), Marker)
    End Sub

    <Fact>
    Public Sub StartShowsAnEmptyAverageAtC()
        AssertCleared()
        Assert.True(Find(Of Label)("LblPlaceholder").Visible)
    End Sub

    <Fact>
    Public Sub KeysPickGradesUnlessTheTitleHasFocus()
        Dim keysToRadios = {Keys.A, Keys.B, Keys.C, Keys.D, Keys.E, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5}
        For i = 0 To keysToRadios.Length - 1
            Press(keysToRadios(i))
            ' D1 to D5 wrap onto A to E through i Mod 5, so the loop ends with E checked; the key
            ' name labels any failure.
            Assert.True(Find(Of RadioButton)("Rdb" & "ABCDE"(i Mod 5)).Checked, keysToRadios(i).ToString())
        Next

        Find(Of TextBox)("TxtTitle").Focus()
        Press(Keys.A)
        ' With the title focused, the A key goes into the text and the selection stays on E.
        Assert.True(Find(Of RadioButton)("RdbE").Checked)

        ' A mouse-down on the form's surface is expected to move focus to the add button, after
        ' which keys pick grades again.
        CallProtected("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.True(Find(Of Button)("BtnAddGrade").Focused)
        Press(Keys.A)
        Assert.True(Find(Of RadioButton)("RdbA").Checked)
    End Sub

    <Fact>
    Public Sub AddingGradesListsThemAndMovesTheMarkerToTheAverage()
        Find(Of RadioButton)("RdbB").Focus()
        Press(Keys.A)
        ' Enter reaches the form as a dialog key and adds the selected grade, whichever control
        ' has focus.
        CallProtected("ProcessDialogKey", Keys.Enter)
        Assert.Equal({"A"}, Grades())
        Assert.Equal("1", Find(Of TextBox)("TxtIncrement").Text)
        Assert.Equal(0, Marker)

        Add("RdbB")
        Add("RdbE")
        Assert.Equal({"A", "B", "E"}, Grades())
        Assert.Equal("3", Find(Of TextBox)("TxtIncrement").Text)
        ' The marker offsets imply A to E map to 0, 1/4, 1/2, 3/4 and 1 of the bar; A, B and E
        ' average (0 + 0.25 + 1) / 3 ≈ 0.4167.
        Assert.InRange(Marker, 0.41 * BarWidth, 0.42 * BarWidth)

        Find(Of Button)("BtnReset").PerformClick()
        Add("RdbE")
        Add("RdbE")
        ' Two E grades average to the top, which is expected 5 pixels short of the bar's width.
        Assert.Equal(BarWidth - 5, Marker)
    End Sub

    <Fact>
    Public Sub ResetAndEscapeClearEverything()
        Add("RdbA")
        Add("RdbE")
        Find(Of TextBox)("TxtTitle").Text = "Term 1"
        Find(Of Button)("BtnReset").PerformClick()
        AssertCleared()

        Add("RdbB")
        Assert.Equal({"B"}, Grades())
        Assert.Equal(CInt(BarWidth / 4), Marker)

        Find(Of TextBox)("TxtTitle").Text = "Term 2"
        Press(Keys.Escape)
        AssertCleared()
    End Sub

    <Fact>
    Public Sub PlaceholderShowsOnlyWhileTheTitleIsEmptyAndUnfocused()
        Dim title = Find(Of TextBox)("TxtTitle")
        Dim placeholder = Find(Of Label)("LblPlaceholder")
        title.Text = "Term 1"
        Assert.False(placeholder.Visible)
        title.Text = ""
        Assert.True(placeholder.Visible)

        title.Focus()
        Assert.False(placeholder.Visible)
        Find(Of Button)("BtnAddGrade").Focus()
        Assert.True(placeholder.Visible)
    End Sub

    ''' <summary>
    ''' Clicks Save Screenshot and, while the modal loops run, answers the save dialog with fileName
    ''' (Nothing cancels it) and closes the message box. Returns its caption and text, or Nothing.
    ''' </summary>
    Function SaveScreenshot(fileName As String) As String
        Dim message As String = Nothing
        ' The modal save dialog and message box block PerformClick, so this timer fires inside
        ' their message loops to answer them.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    ' The snapshot array lets the loop close forms without changing OpenForms
                    ' while it is being enumerated.
                    For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Form).ToArray()
                        Dim buttons = All(open).OfType(Of Button)()
                        Dim combos = All(open).OfType(Of ComboBox)()
                        ' A dialog without a combo box is taken to be the message box. Its caption
                        ' and strings are recorded, and a later box overwrites an earlier one.
                        If Not combos.Any() Then
                            ' Mono's message box keeps its text in a private field.
                            message = open.Text & ": " & String.Join("|", open.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(open)))
                            open.Close()
                        ElseIf fileName Is Nothing Then
                            buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                        Else
                            ' Only a plain, editable combo box takes the typed file name; derived
                            ' combo types are skipped.
                            combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = fileName
                            buttons.First(Function(b) b.Text = "Save").PerformClick()
                        End If
                    Next
                End Sub
            timer.Start()
            Find(Of Button)("BtnScnSht").PerformClick()
        End Using
        Return message
    End Function

    Shared Function All(parent As Control) As IEnumerable(Of Control)
        ' Recursion yields each control before its descendants, so every nested control is
        ' searched.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    <Fact>
    Public Sub SaveScreenshotWritesTheFormsAreaOrReportsWhy()
        ' A random subfolder under the temp path keeps runs apart. The finally block deletes it
        ' with everything written inside.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Try
            Dim file = Path.Combine(folder, "grades.png")
            Assert.Contains("Success: Screenshot saved successfully!", SaveScreenshot(file))
            Using saved As New Bitmap(file)
                Assert.Equal(Form.Size, saved.Size)
            End Using

            ' A path through a folder that does not exist makes the save fail, and the form is
            ' expected to report why.
            Assert.Contains("Error: An error occurred while saving the screenshot: ", SaveScreenshot(Path.Combine(folder, "missing", "grades.png")))
            Assert.Null(SaveScreenshot(Nothing))
            ' Neither the failed save nor the cancelled one may leave a file behind.
            Assert.Equal({file}, Directory.GetFiles(folder))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
