Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>The grid and navigation bar stand-ins as the program's warehouse list uses them (the form is not shown,
''' so its Load does not query the database).</summary>
Public Class DevExpressStandInTests

    ''' <summary>
    ''' Exercises the warehouse list's grid and navigation bar without ever showing the form. Buscar
    ''' walks the control tree depth-first and returns the first control of the requested type, or
    ''' Nothing when there is none. Each test then binds data or clicks a link through what Buscar
    ''' found and checks the effect on the form.
    ''' </summary>
    Private Shared Function Buscar(Of T As Control)(raiz As Control) As T
        For Each c As Control In raiz.Controls
            If TypeOf c Is T Then Return DirectCast(c, T)
            Dim hallado = Buscar(Of T)(c)
            If hallado IsNot Nothing Then Return hallado
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ListaBodegas_GetDataRowDelFoco_DevuelveLaFilaEnfocadaDelDataTable()
        Using forma As New frmListBodegas
            Dim grd = Buscar(Of GridControl)(forma)
            Dim vista = DirectCast(grd.MainView, GridView)
            Dim tabla As New DataTable
            tabla.Columns.Add("BOD_BODEGA")
            tabla.Columns.Add("BOD_NOMBRE")
            tabla.Rows.Add("01", "Principal")
            tabla.Rows.Add("02", "Repuestos")

            grd.DataSource = tabla

            ' Right after binding, the focused handle is 0, so the first DataRow itself, the same
            ' instance and not a copy, comes back.
            Assert.Same(tabla.Rows(0), vista.GetDataRow(vista.FocusedRowHandle))
            vista.FocusedRowHandle = 1
            Assert.Same(tabla.Rows(1), vista.GetDataRow(vista.FocusedRowHandle))
            Assert.Equal("Repuestos", vista.GetRowCellValue(vista.FocusedRowHandle, "BOD_NOMBRE"))
        End Using
    End Sub

    <Fact>
    Public Sub ListaBodegas_ClicEnEnlaceCerrarDelNavBar_LlegaAlManejadorQueCierraLaLista()
        ' No Using here, because the Cerrar click is expected to dispose the form, as the last
        ' assertion checks.
        Dim forma As New frmListBodegas
        Dim barra = Buscar(Of NavBarControl)(forma)
        Dim enlace = Buscar(Of ToolStrip)(barra).Items.OfType(Of ToolStripButton)().Single(Function(b) b.Text = "Cerrar")

        enlace.PerformClick()

        Assert.True(forma.IsDisposed)
    End Sub

End Class
