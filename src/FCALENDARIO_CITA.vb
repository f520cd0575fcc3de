''' <summary>
''' Lists, for a typed date range, the weekdays that already hold a granted appointment and those
''' still free, and passes a picked date to FCITACEX. The fill button builds one DataSet with a
''' fixed table of granted dates and a computed table of free weekdays; each table is bound to a
''' grid and a list box. The free list is found by reading the granted grid back, so that grid must
''' be bound before the day loop runs. The add button appends FCITACEX's date to the free table and
''' does nothing until a fill has run.
''' </summary>
Public Class FCALENDARIO_CITA

    Private Sub FCALENDARIO_CITA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TBFechaIniciale.Text = "11/04/2020"
        TBFechaFinale.Text = "23/04/2020"
    End Sub

    Private Sub BLleanarDGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLleanarDGV.Click
        Dim DataSetMisFechas As New DataSet
        Dim DataTableFechasOtorgadas As New DataTable
        Dim DataTableFechasNOOtorgadas As New DataTable

        Dim FechaActivo As Date
        Dim FechaNoActivo As Date
        Dim flagEsNoActivo As Boolean

        Dim DiaIniciale As Date
        Dim DiaFinale As Date

        ' The implicit conversion follows the current culture; IsDate checks the text the same way
        ' first, so text that is not a date is reported instead of throwing.
        If Not IsDate(TBFechaIniciale.Text) Or Not IsDate(TBFechaFinale.Text) Then
            MsgBox("Fecha iniciale y fecha finale deben ser fechas válidas.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        DiaIniciale = TBFechaIniciale.Text
        DiaFinale = TBFechaFinale.Text

        DataTableFechasOtorgadas.TableName = "FechasOtorgadas"
        DataTableFechasOtorgadas.Columns.Add("Fechas")

        DataTableFechasOtorgadas.Rows.Add("13/04/2020")
        DataTableFechasOtorgadas.Rows.Add("17/04/2020")
        DataTableFechasOtorgadas.Rows.Add("22/04/2020")

        DataSetMisFechas.Tables.Add(DataTableFechasOtorgadas)

        DGVActivo.DataSource = DataSetMisFechas.Tables("FechasOtorgadas")
        LBOtorgada.DataSource = DataSetMisFechas.Tables("FechasOtorgadas")
        LBOtorgada.DisplayMember = "Fechas"

        'INICIO DE DF 
        FechaNoActivo = DiaIniciale

        DataTableFechasNOOtorgadas.TableName = "FechasNoOtorgadas"
        DataTableFechasNOOtorgadas.Columns.Add("Fechas")

        ' Walks each day from start to end inclusive, so a start after the end leaves the free
        ' table empty. Example: for a Monday-to-Sunday range with Wednesday granted, the loop
        ' yields the other four weekdays.
        Do While FechaNoActivo <= DiaFinale

            flagEsNoActivo = True

            If Not (FechaNoActivo.DayOfWeek = DayOfWeek.Sunday Or FechaNoActivo.DayOfWeek = DayOfWeek.Saturday) Then

                ' Stops before the last grid row, which is the new-row placeholder when the grid
                ' lets users add rows.
                For Fila As Integer = 0 To DGVActivo.RowCount - 2

                    ' The cell text becomes a Date through the current culture, so granted dates
                    ' must be written in that culture's format.
                    FechaActivo = DGVActivo.Item(0, Fila).Value

                    If FechaNoActivo = FechaActivo Then
                        flagEsNoActivo = False
                        Exit For
                    End If

                Next

                If flagEsNoActivo Then
                    DataTableFechasNOOtorgadas.Rows.Add(FechaNoActivo.ToShortDateString)
                End If
            End If

            FechaNoActivo = FechaNoActivo.AddDays(1)

        Loop

        DataSetMisFechas.Tables.Add(DataTableFechasNOOtorgadas)

        DGVNoActivo.DataSource = DataSetMisFechas.Tables("FechasNoOtorgadas")
        LBNoOtorgada.DataSource = DataSetMisFechas.Tables("FechasNoOtorgadas")
        LBNoOtorgada.DisplayMember = "Fechas"


    End Sub

    Private Sub DGVActivo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVActivo.CellContentClick
        FCITACEX.FECHA_CITADO.Value = DGVActivo.Item(e.ColumnIndex, e.RowIndex).Value
    End Sub

    Private Sub DGVNoActivo_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVNoActivo.CellContentClick
        FCITACEX.FECHA_CITADO.Value = DGVNoActivo.Item(e.ColumnIndex, e.RowIndex).Value
    End Sub

    Private Sub BMostrarCITACEX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMostrarCITACEX.Click
        FormMDI.MainMenuStrip.Items.Item("ShowCITACEXToolStripMenuItem").PerformClick()
    End Sub

    Private Sub BAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAgregar.Click
        Dim DataTableFechasNOOtorgadas As DataTable = DGVNoActivo.DataSource

        If DataTableFechasNOOtorgadas IsNot Nothing Then
            ' The new row shows at once in DGVNoActivo and LBNoOtorgada, because both are bound to
            ' this same table.
            DataTableFechasNOOtorgadas.Rows.Add(FCITACEX.FECHA_CITADO.Value.ToShortDateString)
        End If
    End Sub
End Class
