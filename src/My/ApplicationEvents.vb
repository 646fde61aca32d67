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

        ' Open forms in the order they were last activated; a form newly shown counts as activated.
        Private Shared ReadOnly Aktivirane As New List(Of Form)
        ' The form given back when a window went away, until the next form is activated.
        Private Shared Vracena As Form

        ''' <summary>
        ''' Watches the window and the activation of every form newly open (a form shown again keeps one handler).
        ''' </summary>
        Friend Shared Sub PratiForme(ByVal sender As Object, ByVal e As EventArgs)
            Dim Otvorene As List(Of Form) = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            Aktivirane.RemoveAll(Function(Forma) Not Otvorene.Contains(Forma))
            For Each Forma As Form In Otvorene
                If Aktivirane.Contains(Forma) Then Continue For
                RemoveHandler Forma.HandleDestroyed, AddressOf AktivirajFormuIspod
                AddHandler Forma.HandleDestroyed, AddressOf AktivirajFormuIspod
                RemoveHandler Forma.Activated, AddressOf ZapamtiAktivnu
                AddHandler Forma.Activated, AddressOf ZapamtiAktivnu
                Aktivirane.Add(Forma)
            Next
        End Sub

        Friend Shared Sub ZapamtiAktivnu(ByVal sender As Object, ByVal e As EventArgs)
            Dim Forma As Form = CType(sender, Form), Ispod As Form = Vracena, Mesto As Integer = Aktivirane.IndexOf(Forma)
            Vracena = Nothing
            ' Right after a window went away, the window manager may give the keyboard to a window
            ' activated before the form beneath (a modeless KARTICA left open): it goes back.
            If Ispod IsNot Nothing AndAlso Ispod.Visible AndAlso Not Ispod.IsDisposed AndAlso Mesto >= 0 AndAlso Mesto < Aktivirane.IndexOf(Ispod) Then
                Vrati(Ispod)
                Exit Sub
            End If
            Aktivirane.Remove(Forma)
            Aktivirane.Add(Forma)
        End Sub

        Friend Shared Sub AktivirajFormuIspod(ByVal sender As Object, ByVal e As EventArgs)
            If MonoIsActive Is Nothing OrElse CType(sender, Form).RecreatingHandle Then Exit Sub
            ' The form that was active before this one took over: the one activated last that is still shown.
            Dim Ispod As Form = Nothing
            For Each Forma As Form In Aktivirane
                If Forma IsNot sender AndAlso Forma.Visible AndAlso Not Forma.IsDisposed Then Ispod = Forma
            Next
            If Ispod Is Nothing Then Exit Sub
            Vrati(Ispod)
            Vracena = Ispod
        End Sub

        ''' <summary>
        ''' Runs the form's Activated now, and asks for the keyboard for it once the dialog is gone
        ''' (unless it closed itself in its Activated).
        ''' </summary>
        Private Shared Sub Vrati(ByVal Ispod As Form)
            MonoIsActive.SetValue(Ispod, False, Nothing)
            MonoIsActive.SetValue(Ispod, True, Nothing)
            If Ispod.IsHandleCreated Then Ispod.BeginInvoke(New MethodInvoker(AddressOf Ispod.Activate))
        End Sub
    End Class
End Namespace
