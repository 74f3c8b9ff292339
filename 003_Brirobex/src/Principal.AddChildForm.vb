Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Structure Linhas_Lote
        Dim Med_X As Integer
        Dim Med_Y As Integer
        Dim Quantidade As Integer
    End Structure


    Private Sub ButtonItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem49.Click

        ' The log line holds the user, date, time, window title and the clicked item's text.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & "Mapas de " & ButtonItem49.Text)

        AddChildForm(Of MapasCentrosCustos)(sender)

    End Sub

    Private Sub ButtonItem86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem86.Click

        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem86.Text)

        ' Val turns a non-numeric result into 0, so that also counts as expired. Only a negative
        ' value lets the updater start.
        If Val(Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)

        Else
            Try
                ' If the executable cannot be started, for example because it is missing, the
                ' message below is shown instead.
                System.Diagnostics.Process.Start(Application.StartupPath & "\PelvaLix.exe")

            Catch
                BrirobexComponents.MessageBox.Show("Erro ao procurar actualizações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try

        End If
    End Sub

    Private Sub ButtonItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem13.Click

        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem13.Text)

        AddChildForm(Of Produtos)(sender)
    End Sub

    Private Sub ButtonItem107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem107.Click

        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem107.Text)

        ' Same licence rule as the updater button: only a negative value opens the drawing.
        If Val(Verifica_Validade_Licensa()) >= 0 Then

            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)

        Else

            Using U As New Draw_Perfil(1000, 1000, 0, 0, 1, "0", "3", "Cod Doc", "Linha Doc", 1, "", 1, False, True)
                U.ShowDialog()
            End Using

        End If

    End Sub

    Private Sub ButtonX32_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX32.Click

        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX32.Text)

        AddChildForm(Of Tipos_Clientes)(sender)

    End Sub

    Private Sub lblBuild_Click(sender As Object, e As EventArgs) Handles lblBuild.Click

    End Sub

    ''' <summary>
    ''' Adds a child form while ensuring that only one form of a given type is loaded. Only one instance of a given form is allowed.
    ''' </summary>
    ''' <typeparam name="F">Form type to create.</typeparam>
    ''' <param name="caller">The object whose text is written to the log.</param>
    ''' <param name="singletonGroup">Allows you to specify a condition on which to demark what constitutes the same item.</param>
    Public Function AddChildForm(Of F As {Form, New})(ByVal caller As Object, Optional ByVal isSingleton As Boolean = True, Optional ByVal singletonGroup As String = Nothing) As F

        ' A Component is logged by its ToString text. Any other caller goes through CStr, so it
        ' must be a string or convertible to one.
        Dim callerAsText As String = CStr(IIf(TypeOf (caller) Is ComponentModel.Component, caller.ToString(), caller))

        ' When this is false, a new instance is always created, even if a form of type F is
        ' already open.
        If isSingleton Then
            'Search the open forms.
            For Each co As System.Windows.Forms.Form In Application.OpenForms()
                'If it is a match, activate it and pass the reference back in the return.
                If TypeOf co Is F Then
                    'If we never faced a special group condition, cool, we've got it.
                    If IsNothing(singletonGroup) Then
                        co.Activate()
                        ' The first open match wins, and TypeOf also matches forms derived from F.
                        Return DirectCast(co, F)
                    Else
                        'If we did face a special condition then we need to make sure that we only pass if we meet our condition.
                        If co.Tag = singletonGroup Then
                            ' A form is reused only when its Tag equals the requested group, so
                            ' the same type can be open once per group.
                            co.Activate()
                            Return DirectCast(co, F)
                        End If
                    End If
                End If
            Next
        End If
        'Otherwise instantiate the form.
        Dim c As F = Activator.CreateInstance(Of F)

        'Label it with the grouping condition.
        If Not IsNothing(singletonGroup) Then
            c.Tag = singletonGroup
        End If

        ' This is logged only when a new form is created. Reusing an open form writes nothing
        ' here.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & callerAsText)

        'Add the reference and show.
        c.MdiParent = Me
        ' MdiParent is set before Show so the form opens inside the main window.
        c.Show()

        Return c

    End Function

    ''' <summary>
    ''' Works like AddChildForm, but the new form is built by the formType constructor that fits
    ''' args. If no constructor matches, CreateInstance throws.
    ''' </summary>
    Public Function AddChildFormArgs(ByVal formType As System.Type, ByVal caller As Object, ByVal args As Object(), Optional ByVal isSingleton As Boolean = True, Optional ByVal singletonGroup As String = Nothing) As Form

        ' Same caller-text rule as in AddChildForm.
        Dim callerAsText As String = CStr(IIf(TypeOf (caller) Is ComponentModel.Component, caller.ToString(), caller))

        If isSingleton Then
            'Search the open forms.
            For Each co As Form In Application.OpenForms()
                'If it is a match, activate it and pass the reference back in the return.
                If co.GetType() Is formType Then
                    'If we never faced a special group condition, cool, we've got it.
                    If IsNothing(singletonGroup) Then
                        co.Activate()
                        Return co
                    Else
                        'If we did face a special condition then we need to make sure that we only pass if we meet our condition.
                        If co.Tag = singletonGroup Then
                            co.Activate()
                            Return co
                        End If
                    End If
                End If
            Next
        End If
        'Otherwise instantiate the form.
        Dim c As Form = DirectCast(Activator.CreateInstance(formType, args), Form)

        'Label it with the grouping condition.
        If Not IsNothing(singletonGroup) Then
            c.Tag = singletonGroup
        End If

        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & callerAsText)

        'Add the reference and show.
        c.MdiParent = Me
        c.Show()

        Return c

    End Function
End Class
