''' <summary>
''' Edits one vehicle owner.
''' </summary>
Public Class Frm_Cadastro_Veiculo_Proprietario
    Inherits Frm_Cadastro_Sub_Tabela

    Public Sub New(Optional ByVal Method_Exclude_Form_List As String = "", Optional ByVal Id As Double = 0, Optional ByVal Criterion_Owner As String = "")
        ' Same call as the use-type form's, 20 and False included; only the form name and the
        ' title differ.
        MyBase.New("Frm_Cadastro_Veiculo_Proprietario", "Cadastro do Proprietário do Veículo", 20, False, Method_Exclude_Form_List, Id, Criterion_Owner)
    End Sub

End Class
