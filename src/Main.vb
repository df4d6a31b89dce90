Imports TP4Resources
Module Main
    'open webserver sub
    Public Sub OpenWebserver()

        ' Uses the form's default instance, so repeated calls reuse one window.
        tkw_webserver_public.Show()
    End Sub
End Module
