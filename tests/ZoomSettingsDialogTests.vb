' Each test saves known values first, then opens the dialog the way a caller does.
<TestFixture>
Public Class ZoomSettingsDialogTests

    ''' <summary>
    ''' Persists both values so that any ZoomSettingsDialog built afterwards starts from them; a
    ''' fresh Settings1 reads them back in the OK and Cancel test.
    ''' </summary>
    Private Shared Sub SaveSettings(ByVal zoom As Integer, ByVal size As Integer)
        Dim saved As New Settings1
        saved.ZoomLevel = zoom
        saved.ViewCharSize = size
        saved.Save()
    End Sub

    ' Shows the dialog modally, runs act once it is on screen (act closes it) and returns the result;
    ' a failed assertion closes the dialog and fails the test.
    Private Shared Function ShowAndDo(ByVal act As Action(Of ZoomSettingsDialog)) As DialogResult
        ' Captured rather than thrown inside the Shown handler, because that handler runs inside
        ' ShowDialog's modal loop; Close makes ShowDialog return, and the failure is rethrown
        ' below.
        Dim failure As Exception = Nothing
        Using dialog As New ZoomSettingsDialog
            AddHandler dialog.Shown,
                Sub()
                    Try
                        act(dialog)
                    Catch ex As Exception
                        failure = ex
                        dialog.Close()
                    End Try
                End Sub
            ' Blocks until act closes the dialog, either through a button click or through the
            ' Close in the catch above.
            Dim result = dialog.ShowDialog()
            If failure IsNot Nothing Then Throw failure
            Return result
        End Using
    End Function

    <Test>
    Public Sub OpensWithEveryControlLaidOutAndTheDefaultsSelected()
        Dim defaults As New Settings1
        Dim readFirst = defaults.ZoomLevel ' Mono's settings provider resets only the values it has read
        ' Restores the defaults, so the dialog opens at 120% and size 12 whatever earlier tests
        ' saved.
        defaults.Reset()
        Dim result = ShowAndDo(
            Sub(d)
                Assert.AreEqual(FormBorderStyle.FixedDialog, d.FormBorderStyle)
                ' The list runs from 10% to 400% in steps of one, so it has 400 - 10 + 1 = 391
                ' entries and index 390 holds "400%".
                Assert.AreEqual(391, d.ListBoxPercentage.Items.Count)
                Assert.AreEqual("10%", d.ListBoxPercentage.Items(0))
                Assert.AreEqual("400%", d.ListBoxPercentage.Items(390))
                ' Sizes are integers from 8 to 74, so there are 74 - 8 + 1 = 67 items.
                Assert.AreEqual(67, d.ComboBoxCharSize.Items.Count)
                Assert.AreEqual(8, d.ComboBoxCharSize.Items(0))
                Assert.AreEqual(74, d.ComboBoxCharSize.Items(66))
                Assert.AreEqual("120%", d.ListBoxPercentage.SelectedItem)
                Assert.AreEqual(12, d.ComboBoxCharSize.SelectedItem)
                Assert.AreSame(d.grpStandardZoomLevel, d.btn75Perc.Parent)
                Assert.AreEqual({"75%", "100%", "200%"}, {d.btn75Perc.Text, d.btn100Perc.Text, d.btn200Perc.Text})
                ' The control's name is the failure message, so an empty caption names its
                ' control.
                For Each labelled As Control In {d, d.grpStandardZoomLevel, d.lblPerc, d.lblCharSize, d.OK_Button, d.Cancel_Button}
                    Assert.IsNotEmpty(labelled.Text, labelled.Name)
                Next
                AssertLaidOut(d)
                d.Cancel_Button.PerformClick()
            End Sub)
        Assert.AreEqual(DialogResult.Cancel, result)
    End Sub

    ' Every control lies inside its parent and overlaps none of its siblings.
    Private Shared Sub AssertLaidOut(ByVal parent As Control)
        For Each child As Control In parent.Controls
            ' Child bounds are in the parent's client coordinates, so they are checked against
            ' ClientRectangle rather than the parent's own Bounds.
            Assert.IsTrue(parent.ClientRectangle.Contains(child.Bounds), child.Name & " lies outside " & parent.Name)
            ' A zero-size control would pass the containment and overlap checks, so it is rejected
            ' here.
            Assert.IsFalse(child.Bounds.IsEmpty, child.Name)
            For Each other As Control In parent.Controls
                ' Each pair is checked from both sides; the message names the control being
                ' checked first.
                If other IsNot child Then Assert.IsFalse(child.Bounds.IntersectsWith(other.Bounds), child.Name & " overlaps " & other.Name)
            Next
            ' Recursing applies the same rules inside containers, for example the radio buttons
            ' inside grpStandardZoomLevel.
            AssertLaidOut(child)
        Next
    End Sub

    <TestCase(75, "btn75Perc")>
    <TestCase(100, "btn100Perc")>
    <TestCase(200, "btn200Perc")>
    Public Sub SavedQuickChoiceChecksItsButton(ByVal zoom As Integer, ByVal button As String)
        SaveSettings(zoom, 12)
        ' The dialog is never shown: the saved zoom must already have set the buttons by the end
        ' of construction.
        Using d As New ZoomSettingsDialog
            For Each quick As RadioButton In {d.btn75Perc, d.btn100Perc, d.btn200Perc}
                Assert.AreEqual(quick.Name = button, quick.Checked, quick.Name)
            Next
        End Using
    End Sub

    <Test>
    Public Sub SavedValuesBelowTheirRangesSelectNoZoomAndSizeTen()
        ' Both values lie below their lists (9% against 10%, 7 against 8): the zoom list selects
        ' nothing, while the size becomes 10 rather than the smallest item, 8.
        SaveSettings(9, 7)
        Using d As New ZoomSettingsDialog
            Assert.AreEqual(-1, d.ListBoxPercentage.SelectedIndex)
            Assert.AreEqual(10, d.ComboBoxCharSize.SelectedItem)
        End Using
    End Sub

    <Test>
    Public Sub QuickChoicesAndListFollowEachOther()
        ' At 120% no quick-choice button matches, so every check below starts from none checked.
        SaveSettings(120, 12)
        ShowAndDo(
            Sub(d)
                d.btn200Perc.PerformClick()
                Assert.AreEqual("200%", d.ListBoxPercentage.SelectedItem)
                d.btn75Perc.PerformClick()
                Assert.AreEqual("75%", d.ListBoxPercentage.SelectedItem)
                d.ListBoxPercentage.SelectedItem = "100%"
                Assert.IsTrue(d.btn100Perc.Checked)
                Assert.IsFalse(d.btn75Perc.Checked)
                ' 150% has no quick-choice button, so selecting it must clear all three.
                d.ListBoxPercentage.SelectedItem = "150%"
                Assert.IsFalse(d.btn75Perc.Checked Or d.btn100Perc.Checked Or d.btn200Perc.Checked)
                d.Cancel_Button.PerformClick()
            End Sub)
    End Sub

    <Test>
    Public Sub OkKeepsTheChoiceAndCancelLeavesItSaved()
        ' The first dialog accepts 75% and size 16; the second dialog must reopen with them and
        ' then discard its changes on Cancel.
        SaveSettings(120, 12)
        Dim result = ShowAndDo(
            Sub(d)
                d.ListBoxPercentage.SelectedItem = "75%"
                d.ComboBoxCharSize.SelectedItem = 16
                d.AcceptButton.PerformClick()
            End Sub)
        Assert.AreEqual(DialogResult.OK, result)
        Dim saved As New Settings1
        Assert.AreEqual({75, 16}, {saved.ZoomLevel, saved.ViewCharSize})

        result = ShowAndDo(
            Sub(d)
                Assert.AreEqual("75%", d.ListBoxPercentage.SelectedItem)
                Assert.IsTrue(d.btn75Perc.Checked)
                Assert.AreEqual(16, d.ComboBoxCharSize.SelectedItem)
                d.ListBoxPercentage.SelectedItem = "200%"
                d.ComboBoxCharSize.SelectedItem = 30
                d.CancelButton.PerformClick()
            End Sub)
        Assert.AreEqual(DialogResult.Cancel, result)
        saved = New Settings1
        Assert.AreEqual({75, 16}, {saved.ZoomLevel, saved.ViewCharSize})
    End Sub
End Class
