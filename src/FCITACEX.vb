''' <summary>
''' Opens the calendar form by clicking its menu item on the MDI form's main menu.
''' </summary>
Public Class FCITACEX

    Private Sub BBuscarFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBuscarFecha.Click
        FormMDI.MainMenuStrip.Items.Item("ShowCALENDARIOToolStripMenuItem").PerformClick()
    End Sub
End Class
