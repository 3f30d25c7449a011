Namespace Global.Falcon_Sup

    ''' <summary>
    ''' Key filters and text formats used by the fields of the registration forms.
    ''' </summary>
    Public Module Mod_Hand

        ''' <summary>
        ''' Any key but a digit or a control key (backspace) becomes Replace. The default, ChrW(0),
        ''' is a key that the text box does not insert.
        ''' </summary>
        Public Sub Integer_Only(ByRef Key As Char, Optional ByVal Replace As Char = ChrW(0))

            If Not Char.IsDigit(Key) AndAlso Not Char.IsControl(Key) Then Key = Replace

        End Sub

        ''' <summary>
        ''' Lets letters (in upper case), digits and control keys through and drops the rest.
        ''' </summary>
        Public Sub Character_Only_Valid_KeyPress(ByVal e As KeyPressEventArgs)

            If Char.IsLetter(e.KeyChar) Then
                e.KeyChar = Char.ToUpper(e.KeyChar)
            ElseIf Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
                e.Handled = True
            End If

        End Sub

        ''' <summary>
        ''' Capitalises the first letter of the text, or of every word when All_Words is True.
        ''' </summary>
        Public Function Get_First_ToUpper(ByVal Text As String, ByVal All_Words As Boolean) As String

            Dim lchr_Text() As Char = Text.ToCharArray()

            For i As Integer = 0 To lchr_Text.Length - 1
                If i = 0 OrElse (All_Words AndAlso Char.IsWhiteSpace(lchr_Text(i - 1))) Then
                    lchr_Text(i) = Char.ToUpper(lchr_Text(i))
                End If
            Next

            Return New String(lchr_Text)

        End Function

        ''' <summary>
        ''' Writes the box's number with the format held in its Tag. Without a Tag it is a whole
        ''' number with thousands separator, and text that is not a number becomes 0.
        ''' </summary>
        Public Sub Format_Number_Tag(ByVal TextBox As TextBox)

            Dim lstr_Format As String = If(TextBox.Tag Is Nothing OrElse CStr(TextBox.Tag).Length = 0, "#,##0", CStr(TextBox.Tag))

            TextBox.Text = CDbl(IIf(IsNumeric(TextBox.Text), TextBox.Text, 0)).ToString(lstr_Format)

        End Sub

    End Module

End Namespace
