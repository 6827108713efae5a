' Holds one label option as plain settable properties behind IOpcaoEtiqueta, with two derived
' checks: IsEmbedded reads mxTipo and IsPimaco reads the trimmed mxLinguagem. The import supplies
' the Empty extension used on mxTipo.
Imports maxUtilitarios.Extensoes

Public Class OpcaoEtiqueta
    Implements IOpcaoEtiqueta

    ''' <summary>
    ''' Backing field for mxLinguagem; it only ever receives the trimmed value or Nothing from the
    ''' setter.
    ''' </summary>
    Private _mxLinguagem As String

    Public Property mxCodigo As String Implements IOpcaoEtiqueta.mxCodigo
    Public Property mxDescricao As String Implements IOpcaoEtiqueta.mxDescricao
    Public Property mxModulo As String Implements IOpcaoEtiqueta.mxModulo
    Public Property mxLinguagem As String Implements IOpcaoEtiqueta.mxLinguagem
        Set(value As String)
            ' Trimming here lets IsPimaco match values with surrounding spaces. Assigning
            ' Nothing keeps it Nothing.
            _mxLinguagem = value?.Trim
        End Set
        Get
            Return _mxLinguagem
        End Get
    End Property
    Public Property mxTipo As Char Implements IOpcaoEtiqueta.mxTipo
    Public Property mxLayout As Integer Implements IOpcaoEtiqueta.mxLayout
    Public Property mxXml As String Implements IOpcaoEtiqueta.mxXml
    Public Property mxImagem As Image Implements IOpcaoEtiqueta.mxImagem
    Public Property mxSR_RECNO As Integer Implements IOpcaoEtiqueta.mxSR_RECNO

    Public Property IsEAN As Boolean Implements IOpcaoEtiqueta.IsEAN
    Public Property IsMsgLis As Boolean Implements IOpcaoEtiqueta.IsMsgLis
    Public Property UseComplemento As Boolean Implements IOpcaoEtiqueta.UseComplemento

    Public Function IsEmbedded() As Boolean Implements IOpcaoEtiqueta.IsEmbedded
        ' Any mxTipo other than "D" gives True; "D" gives False unless the imported Empty
        ' extension treats it as empty.
        Return mxTipo.Empty OrElse mxTipo <> "D"
    End Function

    Public Function IsPimaco() As Boolean Implements IOpcaoEtiqueta.IsPimaco
        ' Upper-casing makes the match ignore case. If mxLinguagem was never set, it is
        ' Nothing and not Pimaco.
        If Me.mxLinguagem Is Nothing Then Return False
        ' For example, " pimaco " is stored as "pimaco" and matches here.
        Return Me.mxLinguagem.ToUpper = "PIMACO"
    End Function


End Class
