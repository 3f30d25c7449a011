Imports MySqlConnector

Namespace Global.Falcon_Dic

    ''' <summary>
    ''' The database behind the data dictionary. The connection string is the setting named by
    ''' Integracao.BD_Falcon; the values of a command are its parameters @p0, @p1...
    ''' </summary>
    Friend Module Mod_Connection

        Friend Function Open_Connection() As MySqlConnection

            Dim lcnn As New MySqlConnection(Configuration.ConfigurationManager.ConnectionStrings(Falcon_Sup.Clas_Main.Integracao.BD_Falcon.ToString).ConnectionString)
            lcnn.Open()
            Return lcnn

        End Function

        Private Function New_Command(ByVal Connection As MySqlConnection, ByVal Sql As String, ByVal Values() As Object) As MySqlCommand

            Dim lcmd As New MySqlCommand(Sql, Connection)
            For i As Integer = 0 To Values.Length - 1
                lcmd.Parameters.AddWithValue("@p" & i, If(Values(i), DBNull.Value))
            Next
            Return lcmd

        End Function

        Friend Function Get_Table(ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable

            Dim ltbl As New DataTable
            Using lcnn As MySqlConnection = Open_Connection(), ladp As New MySqlDataAdapter(New_Command(lcnn, Sql, Values))
                ladp.Fill(ltbl)
            End Using
            Return ltbl

        End Function

        ''' <summary>
        ''' Runs the command and returns the first column of its first row, if any.
        ''' </summary>
        Friend Function Execute(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object

            Using lcnn As MySqlConnection = Open_Connection(), lcmd As MySqlCommand = New_Command(lcnn, Sql, Values)
                Return lcmd.ExecuteScalar()
            End Using

        End Function

        ''' <summary>
        ''' The columns of a table or view of the connected database, in their order.
        ''' </summary>
        Friend Function Get_Columns(ByVal Table As String) As DataTable

            Return Get_Table("SELECT COLUMN_NAME, DATA_TYPE, IS_NULLABLE, COLUMN_DEFAULT, EXTRA, NUMERIC_SCALE FROM information_schema.COLUMNS " &
                             "WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = @p0 ORDER BY ORDINAL_POSITION", Table.Replace("`", ""))

        End Function

        'Registra a ação na auditoria
        Friend Sub Audit(ByVal Table As String, ByVal Id As Double, ByVal Action As String)

            Execute("INSERT INTO auditoria (tabela, id_registro, acao, usuario, dt_acao) VALUES (@p0, @p1, @p2, @p3, NOW())",
                    Table.Replace("`", ""), Id, Action, Environment.UserName)

        End Sub

        Friend Sub Show_Error(ByVal Ex As Exception)

            MessageBox.Show("Erro ao acessar o banco de dados:" & vbCrLf & Ex.Message, Falcon_Sup.Clas_Main.Default_MessageBox_System, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Sub

    End Module

End Namespace
