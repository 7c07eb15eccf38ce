''' <summary>
''' Holds, for one record, references to several criterion objects along with its own integer
''' identifiers, an evaluation number, a result type, a change flag and a Date. Each property is a
''' bare getter and setter over a private field with no validation, so whatever a caller assigns
''' comes back unchanged. A new instance starts with every object reference Nothing, every Integer
''' at 0, AvaliacaoModificada False and CtrDthAtu at Date.MinValue, so readers must allow for those
''' defaults before use.
''' </summary>
Public Class SubCritAssocCritED

    ''' <summary>
    ''' VeiTipoProcessoCriterioED, TipoProcessoCriterioFpt, TipoProcessoCriterioCdv and
    ''' SubCriterioFiscED are classes, so these properties hold references: changing a member of a
    ''' returned object changes the object held here.
    ''' </summary>
    Private m_veiTipoProcessoCriterio As VeiTipoProcessoCriterioED
    Property VeiTipoProcessoCriterio() As VeiTipoProcessoCriterioED
        Get
            Return m_veiTipoProcessoCriterio
        End Get
        Set(ByVal Value As VeiTipoProcessoCriterioED)
            m_veiTipoProcessoCriterio = Value
        End Set
    End Property

    Private m_tipoProcessoCriterioFpt As TipoProcessoCriterioFpt
    Property TipoProcessoCriterioFpt() As TipoProcessoCriterioFpt
        Get
            Return m_tipoProcessoCriterioFpt
        End Get
        Set(ByVal Value As TipoProcessoCriterioFpt)
            m_tipoProcessoCriterioFpt = Value
        End Set
    End Property

    Private m_tipoProcessoCriterioCdv As TipoProcessoCriterioCdv
    Property TipoProcessoCriterioCdv() As TipoProcessoCriterioCdv
        Get
            Return m_tipoProcessoCriterioCdv
        End Get
        Set(ByVal Value As TipoProcessoCriterioCdv)
            m_tipoProcessoCriterioCdv = Value
        End Set
    End Property

    Private m_crdMotivoLiberacaoCritED As CrdMotivoLiberacaoCritED
    Property CrdMotivoLiberacaoCrit() As CrdMotivoLiberacaoCritED
        Get
            Return m_crdMotivoLiberacaoCritED
        End Get
        Set(ByVal Value As CrdMotivoLiberacaoCritED)
            m_crdMotivoLiberacaoCritED = Value
        End Set
    End Property

    Private m_crdMotivoRetencaoCritED As CrdMotivoRetencaoCritED
    Property CrdMotivoRetencaoCrit() As CrdMotivoRetencaoCritED
        Get
            Return m_crdMotivoRetencaoCritED
        End Get
        Set(ByVal Value As CrdMotivoRetencaoCritED)
            m_crdMotivoRetencaoCritED = Value
        End Set
    End Property

    Private m_habServicoCriterioED As HabServicoCriterioED
    Property HabServicoCriterioED() As HabServicoCriterioED
        Get
            Return m_habServicoCriterioED
        End Get
        Set(ByVal Value As HabServicoCriterioED)
            m_habServicoCriterioED = Value
        End Set
    End Property

    Private m_subCriterioFisc As SubCriterioFiscED
    Property SubCriterioFisc() As SubCriterioFiscED
        Get
            Return m_subCriterioFisc
        End Get
        Set(ByVal Value As SubCriterioFiscED)
            m_subCriterioFisc = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting NroIntAvaliacao or NroIntTipoResultado leaves AvaliacaoModificada alone; a caller
    ''' that changes the evaluation must set that flag itself.
    ''' </summary>
    Private m_nroIntAvaliacao As Integer
    Property NroIntAvaliacao() As Integer
        Get
            Return m_nroIntAvaliacao
        End Get
        Set(ByVal Value As Integer)
            m_nroIntAvaliacao = Value
        End Set
    End Property

    Private m_nroIntTipoResultado As Integer
    Property NroIntTipoResultado() As Integer
        Get
            Return m_nroIntTipoResultado
        End Get
        Set(ByVal Value As Integer)
            m_nroIntTipoResultado = Value
        End Set
    End Property

    Private m_avaliacaoModificada As Boolean
    Property AvaliacaoModificada() As Boolean
        Get
            Return m_avaliacaoModificada
        End Get
        Set(ByVal Value As Boolean)
            m_avaliacaoModificada = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared as Date, so it can never be empty; an instance that was never assigned keeps
    ''' Date.MinValue here.
    ''' </summary>
    Private m_ctrDthAtu As Date
    Property CtrDthAtu() As Date
        Get
            Return m_ctrDthAtu
        End Get
        Set(ByVal Value As Date)
            m_ctrDthAtu = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the record's own identifier, separate from NroIntSubCriterioFisc inside
    ''' SubCriterioFisc, and it stays 0 until assigned.
    ''' </summary>
    Private m_nroIntSubCritAssocCrit As Integer
    Property NroIntSubCritAssocCrit() As Integer
        Get
            Return m_nroIntSubCritAssocCrit
        End Get
        Set(ByVal Value As Integer)
            m_nroIntSubCritAssocCrit = Value
        End Set
    End Property

End Class
