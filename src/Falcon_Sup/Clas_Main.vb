Namespace Global.Falcon_Sup

    ''' <summary>
    ''' Values shared by every module of the system: the caption of the message boxes and the names
    ''' of the database connections.
    ''' </summary>
    Public Class Clas_Main

        'Título de todas as caixas de mensagem
        Public Const Default_MessageBox_System As String = "Falcon"

        ''' <summary>
        ''' Each name is the name of a connection string in the program's configuration.
        ''' </summary>
        Public Enum Integracao
            BD_Falcon
        End Enum

    End Class

End Namespace
