
''' <summary>
''' Dialog for picking a zoom percentage (10–400%) and a character size (8–74) that are stored in a
''' Settings1 instance. The constructor fills both lists and preselects the saved values. The preset
''' buttons and the percentage list keep each other in step. OK converts the selected list positions
''' back to values, saves them and closes.
''' </summary>
Public Class ZoomSettingsDialog
    Private ZoomSettings As New Settings1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Item index 0 is 10%, so adding 10 turns the position into the percentage (index 90 →
        ' 100). Char size items start at 8, so index 2 → 10.
        ZoomSettings.ZoomLevel = ListBoxPercentage.SelectedIndex + 10
        ZoomSettings.ViewCharSize = ComboBoxCharSize.SelectedIndex + 8
        ZoomSettings.Save()
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' This adds one item per whole percent: 391 items, from "10%" at index 0 to "400%".
        Dim j As Integer = 10
        While j <= 400
            Me.ListBoxPercentage.Items.Add(j & "%")
            j += 1
        End While
        ' A stored level below 10 leaves the list unselected. FindString matches by prefix, and
        ' "10%" comes before "100%", so each lookup lands on its exact item.
        If ZoomSettings.ZoomLevel >= 10 Then
            ListBoxPercentage.SelectedIndex = Me.ListBoxPercentage.FindString(ZoomSettings.ZoomLevel & "%")
        End If


        j = 8
        While j <= 74
            Me.ComboBoxCharSize.Items.Add(j)
            j += 1
        End While
        ' Size 10 is the default and is replaced only when a stored size of at least 8 exists.
        Me.ComboBoxCharSize.SelectedIndex = Me.ComboBoxCharSize.FindString("10")
        If ZoomSettings.ViewCharSize >= 8 Then
            Me.ComboBoxCharSize.SelectedIndex = Me.ComboBoxCharSize.FindString(CStr(ZoomSettings.ViewCharSize))
        End If

    End Sub

    Private Sub lblPerc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPerc.GotFocus
        ' The label passes focus on to the list it describes.
        Me.ListBoxPercentage.Focus()
    End Sub

    Private Sub btn200Perc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn200Perc.Click
        ListBoxPercentage.SetSelected(Me.ListBoxPercentage.FindString("200%"), True)
    End Sub

    Private Sub btn100Perc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn100Perc.Click
        ListBoxPercentage.SetSelected(Me.ListBoxPercentage.FindString("100%"), True)
    End Sub

    Private Sub btn75Perc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn75Perc.Click
        ListBoxPercentage.SetSelected(Me.ListBoxPercentage.FindString("75%"), True)

    End Sub

    Private Sub ListBoxPercentage_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxPercentage.SelectedValueChanged
        ' Choosing a preset value checks its button. Any other value clears all three buttons.
        Select Case ListBoxPercentage.SelectedItem.ToString
            Case "75%"
                btn75Perc.Checked = True
            Case "100%"
                btn100Perc.Checked = True
            Case "200%"
                btn200Perc.Checked = True
            Case Else
                btn75Perc.Checked = False
                btn100Perc.Checked = False
                btn200Perc.Checked = False

        End Select
    End Sub

    Private Sub grpStandardZoomLevel_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grpStandardZoomLevel.Enter

    End Sub
End Class
