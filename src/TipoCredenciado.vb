Namespace PRDLIB

    ''' <summary>
    ''' Kinds of inspected party, as IrregularidadeBD compares them with the provider/professional
    ''' type of the inspection. An inspection of a professional without accreditation (the
    ''' "Despachante" of the reports) carries the professional's type, and its irregularities are
    ''' kept by tpProfisKgid206 instead of tpCredenKgid213.
    ''' </summary>
    Public Enum TipoCredenciado
        ResponsavelTecnico = Geral.TPCreden.eDespachante
    End Enum

End Namespace
