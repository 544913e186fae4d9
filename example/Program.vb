' Opens the zoom settings dialog as the hosting mail client would, and prints how it was closed.
Module Program
    Sub Main()
        Using dialog As New OLK2007Zoom.ZoomSettingsDialog
            Console.WriteLine(dialog.ShowDialog().ToString())
        End Using
    End Sub
End Module
