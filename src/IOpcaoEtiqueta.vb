''' <summary>
''' Contract for a label option: code, description, module, language, type, layout, XML and image
''' fields, plus three flags and two queries that classify it by type and language.
''' </summary>
Public Interface IOpcaoEtiqueta
    Property mxCodigo As String
    Property mxDescricao As String
    Property mxModulo As String
    Property mxLinguagem As String
    Property mxTipo As Char
    Property mxLayout As Integer
    Property mxXml As String
    Property mxImagem As Image
    Property mxSR_RECNO As Integer
    Property IsEAN As Boolean
    Property IsMsgLis As Boolean
    Property UseComplemento As Boolean
    Function IsEmbedded() As Boolean
    Function IsPimaco() As Boolean
End Interface
