''' <summary>
''' Main MDI window: each menu handler makes a form's default instance (FCALENDARIO_CITA or
''' FCITACEX) its child, shows it and raises it, so repeated clicks bring back that same instance.
''' </summary>
Public Class FormMDI

    Private Sub ShowCALENDARIOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCALENDARIOToolStripMenuItem.Click
        FCALENDARIO_CITA.MdiParent = Me
        FCALENDARIO_CITA.Show()
        FCALENDARIO_CITA.BringToFront()
    End Sub

    Private Sub ShowCITACEXToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCITACEXToolStripMenuItem.Click
        FCITACEX.MdiParent = Me
        FCITACEX.Show()
        FCITACEX.BringToFront()
    End Sub
End Class
