Namespace Global.maxUtilitarios.Extensoes
    Public Module Extensoes
        <Extension()>
        Public Function Empty(valor As Object) As Boolean
            ' Nothing, DBNull, or text that is blank once NUL characters are removed counts as
            ' empty.
            Return valor Is Nothing OrElse IsDBNull(valor) OrElse String.IsNullOrWhiteSpace(valor.ToString.Replace(ChrW(0), ""))
        End Function
    End Module
End Namespace
