Namespace My

    ' When a form closes, Windows activates the form beneath it again before ShowDialog returns, and
    ' every form sets NazivForme = Me (and refreshes itself) in its Activated. Mono leaves that to the
    ' window manager, which often does not do it; so here, when any form's window goes away, the
    ' form beneath it runs its Activated at once (it may still be disabled by the dialog),
    ' and gets the keyboard back once the dialog is gone. Where Form has no Mono IsActive, the
    ' system does this itself.
    Partial Friend Class MyApplication

        Private Shared ReadOnly MonoIsActive As Reflection.PropertyInfo = GetType(Form).GetProperty("IsActive", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler System.Windows.Forms.Application.Idle, AddressOf PratiForme
        End Sub

        ''' <summary>
        ''' Watches the window of every open form (a form shown again keeps one handler).
        ''' </summary>
        Friend Shared Sub PratiForme(ByVal sender As Object, ByVal e As EventArgs)
            For Each Forma As Form In System.Windows.Forms.Application.OpenForms
                RemoveHandler Forma.HandleDestroyed, AddressOf AktivirajFormuIspod
                AddHandler Forma.HandleDestroyed, AddressOf AktivirajFormuIspod
            Next
        End Sub

        Private Shared Sub AktivirajFormuIspod(ByVal sender As Object, ByVal e As EventArgs)
            If MonoIsActive Is Nothing OrElse CType(sender, Form).RecreatingHandle Then Exit Sub
            ' The form that was active when a dialog opened (its Owner), else the topmost form still shown.
            Dim Ispod As Form = CType(sender, Form).Owner
            If Ispod IsNot Nothing AndAlso (Not Ispod.Visible OrElse Ispod.IsDisposed) Then Ispod = Nothing
            If Ispod Is Nothing Then
                For Each Forma As Form In System.Windows.Forms.Application.OpenForms
                    If Forma IsNot sender AndAlso Forma.Visible AndAlso Not Forma.IsDisposed Then Ispod = Forma
                Next
            End If
            If Ispod Is Nothing Then Exit Sub
            MonoIsActive.SetValue(Ispod, False, Nothing)
            MonoIsActive.SetValue(Ispod, True, Nothing)
            Ispod.BeginInvoke(New MethodInvoker(AddressOf Ispod.Activate))
        End Sub
    End Class
End Namespace
