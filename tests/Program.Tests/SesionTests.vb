Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>Start-up and session: the main window after the company is chosen, leaving the program, changing
''' the password, and every form of the program opening with its resources.</summary>
Public Class SesionTests

    ''' <summary>
    ''' Checks the status bar of the main window against the company chosen at start-up, company 01.
    ''' </summary>
    <Fact>
    Public Sub Ventana_principal_muestra_usuario_compania_mes_y_tipo_de_cambio_de_la_compania_elegida()
        Dim principal = Usuario.Principal()
        Try
            ' The period is read from the table, so the month caption is compared with what
            ' company 01 stores rather than a fixed value.
            Dim periodo = Valor("SELECT CIA_PERIODO FROM CIA_COMPANIAS WHERE CIA_CODIGO='01'").ToString()
            Assert.Equal("01", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            Assert.Contains("ADMINISTRADOR", principal.barUsuario.Caption)
            Assert.Contains(clsOtros.ClassOtros.m_CompaniaNet.Nombre, principal.barCompania.Caption)
            Assert.Contains(periodo, principal.barMes.Caption)
            ' Only the purchase rate is checked, as the text "Compra " joined to the company's
            ' TC_Compra.
            Assert.Contains("Compra " & clsOtros.ClassOtros.m_CompaniaNet.TC_Compra, principal.barTipoCambio.Caption)
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Salir_del_Sistema_cierra_la_ventana_principal_y_con_ella_el_ingreso()
        Limpiar()
        ' The handler for frmCompany is set before the login is shown, so it presses Aceptar
        ' whenever the company dialog opens.
        AlAbrir(Of clsLogin.frmCompany)(Sub(f) Pulsar(f, "Aceptar"))
        Dim principal As New frmPrincipal
        ' The login is given the main window as an argument. The test expects that window to be
        ' visible once the login is accepted.
        Dim ingreso As New clsLogin.frmLogin(1, 0, principal)
        ingreso.Show()
        Uno(Of TextBox)(ingreso, "txtUsuario").Text = "ADMIN"
        ' The password is read from USR_USUARIOS, so the login uses whatever ADMIN currently has
        ' stored.
        Uno(Of TextBox)(ingreso, "txtClave").Text = Valor("SELECT USR_CLAVE FROM USR_USUARIOS WHERE USR_CODIGO='ADMIN'").ToString()
        Pulsar(ingreso, "Aceptar")
        Assert.True(principal.Visible)

        Pulsar(principal, "Menú")
        Pulsar(principal, "Salir del Sistema")

        ' Leaving through Salir del Sistema must dispose both the main window and the login window
        ' that was given it.
        Assert.True(principal.IsDisposed)
        Assert.True(ingreso.IsDisposed)
    End Sub

    <Fact>
    Public Sub Cambiar_Clave_guarda_la_nueva_clave_y_rechaza_una_clave_actual_errada()
        Dim principal = Usuario.Principal()
        ' The current password is read before anything changes, so the Finally can write it back.
        Dim actual = Valor("SELECT USR_CLAVE FROM USR_USUARIOS WHERE USR_CODIGO='ADMIN'").ToString()
        Try
            ' Both attempts happen in one opening of the form: first a wrong current password,
            ' then the real one, with NUEVA in both new-password boxes each time.
            AlAbrir(Of frmCambiarClave)(Sub(f)
                                            f.TxtExpress1.Text = "ERRADA"
                                            f.TxtExpress2.Text = "NUEVA"
                                            f.TxtExpress3.Text = "NUEVA"
                                            Pulsar(f, "Guardar")
                                            f.TxtExpress1.Text = actual
                                            Pulsar(f, "Guardar")
                                        End Sub)
            Pulsar(principal, "Cambiar Clave")

            ' The exact order of the messages shows that the wrong password was refused first and
            ' the save succeeded second.
            Assert.Equal({"La Clave Actual es incorrecta", "Registro Actualizado Exitosamente"}, Mensajes.ToArray())
            Assert.Equal("NUEVA", Valor("SELECT USR_CLAVE FROM USR_USUARIOS WHERE USR_CODIGO='ADMIN'"))
        Finally
            principal.Close()
            ' Puts back the password read at the start, whatever the test managed to change.
            Ejecutar("UPDATE USR_USUARIOS SET USR_CLAVE='" & actual & "' WHERE USR_CODIGO='ADMIN'")
        End Try
    End Sub

    <Fact>
    Public Sub Cada_formulario_del_programa_se_crea_con_sus_recursos()
        Dim fallos As New List(Of String)
        ' Takes every non-abstract Form type in the program's assembly. Types with no
        ' parameterless constructor are skipped.
        For Each tipo In GetType(frmPrincipal).Assembly.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract)
            Dim constructor = tipo.GetConstructor(Type.EmptyTypes)
            If constructor Is Nothing Then Continue For
            Try
                ' Each form is only constructed and disposed at once; none is ever shown.
                DirectCast(constructor.Invoke(Nothing), Form).Dispose()
            Catch ex As Exception
                ' GetBaseException unwraps the TargetInvocationException that Invoke raises, so
                ' the message recorded is the constructor's own. Failures are collected rather
                ' than thrown, so one run lists every form that fails.
                fallos.Add(tipo.Name & ": " & ex.GetBaseException().Message)
            End Try
        Next
        Assert.Empty(fallos)
    End Sub

End Class
