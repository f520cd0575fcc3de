' Drives the program's forms through their default instances (My.Forms) and FormMDI's menu,
' on the test's own thread, in the day-first es-ES culture of the sample data.
Public Class FormsTests

    ''' <summary>
    ''' Every test runs through here; FormMDI is shown first so the menu handlers have a parent.
    ''' Setting a My.Forms property to Nothing discards that default instance, so the next test
    ''' starts with fresh forms and no grid, list or date state carried over.
    ''' </summary>
    Private Shared Sub Run(ByVal test As Action(Of FechaOtorgar.My.MyProject.MyForms))
        ' The expected dates below are day-first strings and would not match under another
        ' culture.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Dim forms = FechaOtorgar.My.MyProject.Forms
        Try
            forms.FormMDI.Show()
            test(forms)
        Finally
            ' Done in Finally so a failing assertion still resets the three forms.
            forms.FormMDI = Nothing
            forms.FCALENDARIO_CITA = Nothing
            forms.FCITACEX = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks the item up by its Name among the top-level menu items; an unknown name gives Nothing
    ''' and a NullReferenceException. PerformClick raises Click, so FormMDI's own handler runs.
    ''' </summary>
    Private Shared Sub ClickMenu(ByVal forms As FechaOtorgar.My.MyProject.MyForms, ByVal name As String)
        forms.FormMDI.MainMenuStrip.Items.Item(name).PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the calendar through the menu, then clicks BLleanarDGV, which fills both grids and
    ''' both lists.
    ''' </summary>
    Private Shared Function FilledCalendar(ByVal forms As FechaOtorgar.My.MyProject.MyForms) As FechaOtorgar.FCALENDARIO_CITA
        ClickMenu(forms, "ShowCALENDARIOToolStripMenuItem")
        forms.FCALENDARIO_CITA.BLleanarDGV.PerformClick()
        Return forms.FCALENDARIO_CITA
    End Function

    ''' <summary>
    ''' DataGridView has no PerformClick for cells, so its protected OnCellContentClick is invoked
    ''' by reflection with column 0. Handlers of CellContentClick then run as if the first cell's
    ''' content were clicked. The row index is zero-based.
    ''' </summary>
    Private Shared Sub ClickCell(ByVal grid As DataGridView, ByVal row As Integer)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(grid, New Object() {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ''' <summary>
    ''' Skips the placeholder row for new entries and keeps display order; CStr turns an empty cell
    ''' into Nothing.
    ''' </summary>
    Private Shared Function GridDates(ByVal grid As DataGridView) As String()
        Return (From row As DataGridViewRow In grid.Rows Where Not row.IsNewRow Select CStr(row.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>
    ''' GetItemText returns the text the list displays, whatever type the items are.
    ''' </summary>
    Private Shared Function ListDates(ByVal list As ListBox) As String()
        Return (From item In list.Items Select list.GetItemText(item)).ToArray()
    End Function

    ''' <summary>
    ''' Both checks are needed: a form shown on its own would be Visible but not among MdiChildren.
    ''' </summary>
    Private Shared Function ShownInMDI(ByVal forms As FechaOtorgar.My.MyProject.MyForms, ByVal child As Form) As Boolean
        Return child.Visible AndAlso forms.FormMDI.MdiChildren.Contains(child)
    End Function

    <Fact>
    Public Sub MenuShowsEachFormInsideTheMainWindow()
        Run(Sub(forms)
                ClickMenu(forms, "ShowCALENDARIOToolStripMenuItem")
                Assert.True(ShownInMDI(forms, forms.FCALENDARIO_CITA))
                ClickMenu(forms, "ShowCITACEXToolStripMenuItem")
                Assert.True(ShownInMDI(forms, forms.FCITACEX))
            End Sub)
    End Sub

    <Fact>
    Public Sub FillListsFreeWeekdaysAndGrantedDatesOfTheSampleRange()
        Run(Sub(forms)
                Dim calendar = FilledCalendar(forms)
                ' The expected values cover the weekdays from 13/04/2020 to 23/04/2020; leaving
                ' out the weekend of 18 and 19 and the granted 13, 17 and 22 gives these six.
                Dim free = {"14/04/2020", "15/04/2020", "16/04/2020", "20/04/2020", "21/04/2020", "23/04/2020"}
                Dim granted = {"13/04/2020", "17/04/2020", "22/04/2020"}
                ' Each grid must match its list in content and order.
                Assert.Equal(free, GridDates(calendar.DGVNoActivo))
                Assert.Equal(free, ListDates(calendar.LBNoOtorgada))
                Assert.Equal(granted, GridDates(calendar.DGVActivo))
                Assert.Equal(granted, ListDates(calendar.LBOtorgada))
            End Sub)
    End Sub

    <Fact>
    Public Sub FillReportsTextThatIsNotADateAndListsNothing()
        Run(Sub(forms)
                ClickMenu(forms, "ShowCALENDARIOToolStripMenuItem")
                Dim calendar = forms.FCALENDARIO_CITA
                calendar.TBFechaFinale.Text = "no es fecha"
                Dim reported = False
                ' Enabled starts the timer at once, but Tick only runs while a message loop pumps.
                ' If no message box appears, PerformClick returns and Using disposes the timer
                ' before any tick. Then reported stays False and the test fails instead of
                ' hanging.
                Using closer As New Windows.Forms.Timer With {.Interval = 200, .Enabled = True}
                    ' The message box is modal; the timer ticks inside its loop and closes it.
                    AddHandler closer.Tick, Sub()
                                                ' ToArray copies the list first, because closing a
                                                ' form changes OpenForms while it is being
                                                ' enumerated.
                                                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                    ' In a single-line If, both statements after the
                                                    ' colon depend on the condition.
                                                    If open.Modal Then reported = True : open.Close()
                                                Next
                                            End Sub
                    calendar.BLleanarDGV.PerformClick()
                End Using
                Assert.True(reported)
                ' A null DataSource shows the fill stopped before binding anything.
                Assert.Null(calendar.DGVNoActivo.DataSource)
                Assert.Null(calendar.DGVActivo.DataSource)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickOnAGridDatePutsItIntoFechaCitado()
        Run(Sub(forms)
                Dim calendar = FilledCalendar(forms)
                ' Row 2 is the third free date, 16/04/2020; row 1 of the granted grid is
                ' 17/04/2020. Only the date part is compared.
                ClickCell(calendar.DGVNoActivo, 2)
                Assert.Equal(New Date(2020, 4, 16), forms.FCITACEX.FECHA_CITADO.Value.Date)
                ClickCell(calendar.DGVActivo, 1)
                Assert.Equal(New Date(2020, 4, 17), forms.FCITACEX.FECHA_CITADO.Value.Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub BuscarFechaShowsTheCalendarInsideTheMainWindow()
        Run(Sub(forms)
                ClickMenu(forms, "ShowCITACEXToolStripMenuItem")
                ' Here the calendar is opened from FCITACEX's button, not from the menu.
                forms.FCITACEX.BBuscarFecha.PerformClick()
                Assert.True(ShownInMDI(forms, forms.FCALENDARIO_CITA))
            End Sub)
    End Sub

    <Fact>
    Public Sub MostrarCITACEXShowsTheClickedDateInsideTheMainWindow()
        Run(Sub(forms)
                Dim calendar = FilledCalendar(forms)
                ClickCell(calendar.DGVActivo, 1)
                calendar.BMostrarCITACEX.PerformClick()
                Assert.True(ShownInMDI(forms, forms.FCITACEX))
                Assert.Equal(New Date(2020, 4, 17), forms.FCITACEX.FECHA_CITADO.Value.Date)
            End Sub)
    End Sub

    <Fact>
    Public Sub AgregarAddsTheChosenDateToTheFreeDatesOnceFilled()
        Run(Sub(forms)
                ClickMenu(forms, "ShowCALENDARIOToolStripMenuItem")
                Dim calendar = forms.FCALENDARIO_CITA
                ' Before any fill, BAgregar adds nothing. After the fill and a click on
                ' 17/04/2020, the date is appended after the existing free dates.
                calendar.BAgregar.PerformClick()
                Assert.Empty(calendar.LBNoOtorgada.Items)
                Assert.Null(calendar.DGVNoActivo.DataSource)
                calendar.BLleanarDGV.PerformClick()
                ClickCell(calendar.DGVActivo, 1)
                calendar.BAgregar.PerformClick()
                Assert.Equal("17/04/2020", ListDates(calendar.LBNoOtorgada).Last())
                Assert.Equal("17/04/2020", GridDates(calendar.DGVNoActivo).Last())
            End Sub)
    End Sub
End Class
