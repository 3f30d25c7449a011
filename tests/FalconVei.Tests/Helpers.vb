Imports System.Configuration
Imports System.Reflection
Imports MySqlConnector

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test starts on the seeded database with no form open, and closes what it opened.
''' </summary>
Public MustInherit Class Falcon_Test
    Implements IDisposable

    Protected Sub New()
        Db.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each lfrm As Form In Application.OpenForms.Cast(Of Form).ToArray
            lfrm.Dispose()
        Next
        Ui.Pump(50)
    End Sub

End Class

Public Module Db

    Private Const Seed As String =
        "INSERT INTO tipo_marca_veiculo (sigla, descricao, padrao) VALUES ('FIA', 'Fiat', 1), ('VW', 'Volkswagen', 0);" &
        "INSERT INTO tipo_modelo_veiculo (sigla, descricao, id_tipo_marca_veiculo) VALUES ('UNO', 'Uno', 1), ('PALIO', 'Palio', 1), ('GOL', 'Gol', 2);" &
        "INSERT INTO tipo_combustivel_veiculo (sigla, descricao, padrao) VALUES ('GAS', 'Gasolina', 1), ('DIE', 'Diesel', 0);" &
        "INSERT INTO tipo_uso_veiculo (sigla, descricao, padrao) VALUES ('ADM', 'Administrativo', 1), ('OPE', 'Operacional', 0);" &
        "INSERT INTO veiculo_proprietario (sigla, descricao, padrao) VALUES ('PROP', 'Próprio', 1), ('LOC', 'Locado', 0);" &
        "INSERT INTO patrimonio (descricao, veiculo) VALUES ('Caminhão', 1), ('Mesa', 0), ('Trator', 1);" &
        "INSERT INTO veiculo_bd_veiculos (descricao) VALUES ('Uno Mille'), ('Gol 1.0');" &
        "INSERT INTO veiculo (sigla, descricao, id_tipo_marca_veiculo, id_tipo_modelo_veiculo, id_tipo_combustivel_veiculo, id_tipo_uso_veiculo, " &
        "id_veiculo_proprietario, placa, capacidade, km_atual, ativo, padrao) VALUES " &
        "('V1', 'Fiat - Uno -  - Administrativo', 1, 1, 1, 1, 1, 'ABC-1234', 1500.5, 12000, 1, 1), " &
        "('V2', 'Fiat - Palio -  - Operacional', 1, 2, 2, 2, 2, 'DEF-5678', 0, 500, 0, 0), " &
        "('V3', 'Volkswagen - Gol -  - Operacional', 2, 3, 2, 2, 2, 'GHI-9012', 0, 800, 1, 0);"

    Private Function Connect() As MySqlConnection
        Dim lcnn As New MySqlConnection(ConfigurationManager.ConnectionStrings("BD_Falcon").ConnectionString)
        lcnn.Open()
        Return lcnn
    End Function

    Public Function Scalar(Sql As String, ParamArray Values() As Object) As Object
        Using lcnn = Connect(), lcmd As New MySqlCommand(Sql, lcnn)
            For i = 0 To Values.Length - 1
                lcmd.Parameters.AddWithValue("@p" & i, Values(i))
            Next
            Return lcmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Empties every table, sets the ids back to 1 and loads the seed.
    ''' </summary>
    Public Sub Reset()
        Scalar("CREATE TABLE IF NOT EXISTS veiculo_bd_veiculos (id INT AUTO_INCREMENT PRIMARY KEY, descricao VARCHAR(255) NOT NULL, " &
               "ativo TINYINT(1) NOT NULL DEFAULT 1, padrao TINYINT(1) NOT NULL DEFAULT 0)")
        For Each lstr_Table In {"auditoria", "veiculo", "tipo_modelo_veiculo", "tipo_marca_veiculo", "tipo_combustivel_veiculo", "tipo_uso_veiculo",
                                "veiculo_proprietario", "patrimonio", "veiculo_bd_veiculos"}
            Scalar("TRUNCATE TABLE " & lstr_Table)
        Next
        Scalar(Seed)
    End Sub

End Module

Public Module Ui

    ''' <summary>
    ''' Runs the message loop for a while, as the program would between the user's actions.
    ''' </summary>
    Public Sub Pump(Milliseconds As Integer)
        Dim lsw = Stopwatch.StartNew
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While lsw.ElapsedMilliseconds < Milliseconds
    End Sub

    ''' <summary>
    ''' Shows a form as the user sees it.
    ''' </summary>
    Public Function Open(Of T As Form)(Form As T) As T
        Form.Show()
        Pump(300)
        ' The form formats its DECIMAL boxes from a thread of its own: wait for it.
        Dim lsw = Stopwatch.StartNew
        While Form.Controls.Find("Txt_Capacidade", True).Any(Function(c) c.Tag Is Nothing) AndAlso lsw.ElapsedMilliseconds < 10000
            Pump(50)
        End While
        Return Form
    End Function

    Public Function Find(Of T As Control)(Form As Form, Name As String) As T
        Return CType(Form.Controls.Find(Name, True)(0), T)
    End Function

    Public Function Tool(Form As Form, Name As String) As ToolStripItem
        Return Find(Of ToolStrip)(Form, "Tsp_Barra_Opcoes").Items("Tsp_Barra_Opcoes_Tsb_" & Name)
    End Function

    ''' <summary>
    ''' The user's keyboard, through the X server: xdotool with these arguments.
    ''' </summary>
    Public Sub Xdo(Arguments As String)
        Using lprc = Process.Start(New ProcessStartInfo("xdotool", Arguments) With {.UseShellExecute = False})
            Do
                Pump(20)
            Loop Until lprc.HasExited
        End Using
        Pump(300)
    End Sub

    Public Sub Type_Into(Box As Control, Text As String)
        Refocus()
        Box.Focus()
        Pump(100)
        Xdo("type --delay 40 """ & Text & """")
    End Sub

    ''' <summary>
    ''' Holds Ctrl while the key is pressed.
    ''' </summary>
    Public Sub Press(Key As String)
        Refocus()
        Xdo("key " & Key)
    End Sub

    Public Sub Ctrl(Key As String)
        Refocus()
        Xdo("keydown ctrl sleep 0.1 key " & Key & " sleep 0.1 keyup ctrl")
    End Sub

    ''' <summary>
    ''' Gives the keyboard back to the form on top, as a click on it would once a dialog closed.
    ''' </summary>
    Public Sub Refocus()
        Dim lfrm = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Visible)
        Xdo("windowfocus " & lfrm.Handle.ToInt64)
        If lfrm.ActiveControl IsNot Nothing Then lfrm.ActiveControl.Focus()
        Pump(100)
    End Sub

    ''' <summary>
    ''' Moves the focus away from the box, so its LostFocus runs.
    ''' </summary>
    Public Sub Leave(Box As Control, Text As String, Next_Box As Control)
        Box.Focus()
        Box.Text = Text
        Next_Box.Focus()
        Pump(200)
    End Sub

    ''' <summary>
    ''' Runs the action; the modal dialogs it opens get the handlers, in order, and those past the
    ''' handlers are cancelled. Returns the texts of the message boxes.
    ''' </summary>
    Public Function With_Dialogs(Action As Action, ParamArray Handlers() As Action(Of Form)) As List(Of String)
        Dim lqueue As New Queue(Of Action(Of Form))(Handlers)
        Dim lseen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim ltexts As New List(Of String)
        Using ltmr As New Timer With {.Interval = 150}
            AddHandler ltmr.Tick, Sub()
                                      Dim ldlg = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not lseen.Contains(f))
                                      If ldlg Is Nothing Then Exit Sub
                                      lseen.Add(ldlg)
                                      ltexts.Add(Message_Of(ldlg))
                                      If lqueue.Count = 0 Then ldlg.DialogResult = DialogResult.Cancel Else lqueue.Dequeue()(ldlg)
                                  End Sub
            ltmr.Start()
            Action()
            Pump(200)
        End Using
        Assert.Empty(lqueue)
        Return ltexts
    End Function

    ''' <summary>
    ''' Closes a dialog with the answer, after checking its name when one is given.
    ''' </summary>
    Public Function Reply(Answer As DialogResult, Optional Name As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   If Name IsNot Nothing Then Assert.Equal(Name, f.Name)
                   f.DialogResult = Answer
               End Sub
    End Function

    ''' <summary>
    ''' The text a message box shows (Mono's message box keeps it in a field of its own).
    ''' </summary>
    Private Function Message_Of(Dialog As Form) As String
        Return String.Join(" ", Dialog.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(Dialog))))
    End Function

    ''' <summary>
    ''' Prints what the action's print preview holds with the preview's print button, on the PDF
    ''' printer, and returns its text; Pdf gets the file printed.
    ''' </summary>
    Public Function Printed(Action As Action, Optional ByRef Pdf As String = Nothing) As String
        Dim lstr_Folder = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim lstr_Before = If(IO.Directory.Exists(lstr_Folder), IO.Directory.GetFiles(lstr_Folder), {})
        With_Dialogs(Action, Sub(f)
                                 Dim ltbr = f.Controls.OfType(Of ToolBar).First
                                 Dim lrct = ltbr.Buttons(0).Rectangle
                                 Dim lpnt = ltbr.PointToScreen(New Point(lrct.X + lrct.Width \ 2, lrct.Y + lrct.Height \ 2))
                                 Xdo("mousemove " & lpnt.X & " " & lpnt.Y & " click 1")
                                 f.Close()
                             End Sub)
        Dim lsw = Stopwatch.StartNew
        Do
            Pump(200)
            Dim lstr_New = If(IO.Directory.Exists(lstr_Folder), IO.Directory.GetFiles(lstr_Folder, "*.pdf").Except(lstr_Before).FirstOrDefault, Nothing)
            If lstr_New IsNot Nothing Then
                Pump(1000)
                Pdf = lstr_New
                Return Pdf_Text(Pdf, "-layout")
            End If
        Loop While lsw.ElapsedMilliseconds < 30000
        Throw New TimeoutException("no PDF printed")
    End Function

    ''' <summary>
    ''' What pdftotext reads from the PDF with the options.
    ''' </summary>
    Public Function Pdf_Text(Pdf As String, Options As String) As String
        Using lprc = Process.Start(New ProcessStartInfo("pdftotext", Options & " """ & Pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return lprc.StandardOutput.ReadToEnd
        End Using
    End Function

End Module
