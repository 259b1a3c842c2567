' Sustitutos de los controles de otras bibliotecas de la suite: LocucionVoz (botones que leen en voz
' alta la ayuda de un control; aquí no hay voz) y BotonAyuda (abre la página de ayuda de WebAyuda).
Namespace Global.LocucionVoz

    Public Class LocucionVoz
        Inherits Button

        Public Property AudiosBotonAyuda As String
        Public Property AudiosNomPrograma As String
        Public Property AudiosTipoProgramaAyuda As String
        Public Property CambiarTextoBoton As String
        Public Property IdAudio As String

        ' Como el control de usuario original: avisa una vez, al crearse el control.
        Public Event Load As EventHandler

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            RaiseEvent Load(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LocucionVozMini
        Inherits LocucionVoz

        Public Property ColorFondoBoton As Color
    End Class

End Namespace

Namespace Global.BotonAyuda

    Public Class BotonAyuda
        Inherits Button

        Public Property WebAyuda As String

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If String.IsNullOrEmpty(WebAyuda) Then Exit Sub
            ' Sin navegador la página no se abre: se anota y la pantalla sigue como estaba.
            Try
                Process.Start(WebAyuda)
            Catch ex As Exception
                Console.Error.WriteLine("BotonAyuda: " & ex.Message & " -> " & WebAyuda)
            End Try
        End Sub
    End Class

End Namespace
