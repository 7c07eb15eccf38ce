' Groups everything tied to one evaluation: the evaluation record, one criterion object for each
' criterion kind (Creden, Hab, Vei, Crd, Denun, Fpt, Cdv), the matching TipoDestino lists, the
' list of associated sub-criteria and a descriptive text. It only holds data. Every property is a
' plain get/set over a private field, with no validation and no link between members, so nothing
' keeps the criterion objects consistent with the evaluation or with each other. Callers decide
' which of the criterion slots they fill for a given evaluation.
Imports PRD1LibC
Imports PRCAFLIB

Public Class AvaliacaoCriterioED
    ''' <summary>
    ''' The evaluation is typed as TELLEREN.AvaliacaoED, not as the AvaliacaoED declared alongside,
    ''' so values of that other class cannot be assigned here without conversion.
    ''' </summary>
    Private m_avaliacao As TELLEREN.AvaliacaoED
    Private m_criterioFiscCreden As CriterioFiscCredenED
    Private m_criterioFiscHab As criterioFiscalizacaoHabED
    Private m_criterioFiscVei As criterioFiscalizacaoVeiED
    Private m_criterioFiscCrd As CriterioFiscalizacaoCrdED
    Private m_criterioFiscDenun As CriterioFiscDenunED
    Private m_criterioFiscFpt As CriterioFiscFptED
    Private m_criterioFiscCdv As CriterioFiscCdvED
    ''' <summary>
    ''' None of the list fields is created here; each stays Nothing until a caller assigns it, so
    ''' code that iterates a list property must assign it first or check for Nothing.
    ''' </summary>
    Private m_tipoDestinoCritCredenLista As List(Of TipoDestinoCritCredenED)
    Private m_veiTipoDestinoCriterioLista As List(Of VeiTipoDestinoCriterioED)
    Private m_habTipoDestinoCriterioLista As List(Of HabTipoDestinoCriterioED)
    Private m_crdTipoDestinoCriterioLista As List(Of CrdTipoDestinoCriterioED)
    Private m_fptTipoDestinoCriterioLista As List(Of TipoDestinoCritFptED)
    Private m_cdvTipoDestinoCriterioLista As List(Of TipoDestinoCritCdvED)
    Private m_tipoDestinoCriterioDenunLista As List(Of TipoDestinoCritDenunciaED)
    ''' <summary>
    ''' The property that exposes this field is named SubCritAssocCritLista, not after the field.
    ''' </summary>
    Private m_subCritAssocCrit As List(Of SubCritAssocCritED)

    Public Property Avaliacao() As TELLEREN.AvaliacaoED
        Get
            Return m_avaliacao
        End Get
        Set(ByVal value As TELLEREN.AvaliacaoED)
            m_avaliacao = value
        End Set
    End Property
    Public Property CriterioFiscCreden() As CriterioFiscCredenED
        Get
            Return m_criterioFiscCreden
        End Get
        Set(ByVal value As CriterioFiscCredenED)
            m_criterioFiscCreden = value
        End Set
    End Property
    Public Property CriterioFiscHab() As criterioFiscalizacaoHabED
        Get
            Return m_criterioFiscHab
        End Get
        Set(ByVal value As criterioFiscalizacaoHabED)
            m_criterioFiscHab = value
        End Set
    End Property
    Public Property CriterioFiscVei() As criterioFiscalizacaoVeiED
        Get
            Return m_criterioFiscVei
        End Get
        Set(ByVal value As criterioFiscalizacaoVeiED)
            m_criterioFiscVei = value
        End Set
    End Property
    Public Property CriterioFiscCrd() As CriterioFiscalizacaoCrdED
        Get
            Return m_criterioFiscCrd
        End Get
        Set(value As CriterioFiscalizacaoCrdED)
            m_criterioFiscCrd = value
        End Set
    End Property
    Public Property CriterioFiscDenun() As CriterioFiscDenunED
        Get
            Return m_criterioFiscDenun
        End Get
        Set(value As CriterioFiscDenunED)
            m_criterioFiscDenun = value
        End Set
    End Property
    Public Property CriterioFiscFpt() As CriterioFiscFptED
        Get
            Return m_criterioFiscFpt
        End Get
        Set(value As CriterioFiscFptED)
            m_criterioFiscFpt = value
        End Set
    End Property
    Public Property CriterioFiscCdv() As CriterioFiscCdvED
        Get
            Return m_criterioFiscCdv
        End Get
        Set(value As CriterioFiscCdvED)
            m_criterioFiscCdv = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns the stored List itself, not a copy, so adding or removing items through
    ''' the returned reference changes this object's contents.
    ''' </summary>
    Public Property TipoDestinoCritCredenLista() As List(Of TipoDestinoCritCredenED)
        Get
            Return m_tipoDestinoCritCredenLista
        End Get
        Set(ByVal value As List(Of TipoDestinoCritCredenED))
            m_tipoDestinoCritCredenLista = value
        End Set
    End Property
    Public Property VeiTipoDestinoCriterioLista() As List(Of VeiTipoDestinoCriterioED)
        Get
            Return m_veiTipoDestinoCriterioLista
        End Get
        Set(ByVal value As List(Of VeiTipoDestinoCriterioED))
            m_veiTipoDestinoCriterioLista = value
        End Set
    End Property
    Public Property HabTipoDestinoCriterioLista() As List(Of HabTipoDestinoCriterioED)
        Get
            Return m_habTipoDestinoCriterioLista
        End Get
        Set(ByVal value As List(Of HabTipoDestinoCriterioED))
            m_habTipoDestinoCriterioLista = value
        End Set
    End Property
    Public Property CrdTipoDestinoCriterioLista() As List(Of CrdTipoDestinoCriterioED)
        Get
            Return m_crdTipoDestinoCriterioLista
        End Get
        Set(value As List(Of CrdTipoDestinoCriterioED))
            m_crdTipoDestinoCriterioLista = value
        End Set
    End Property
    Public Property FptTipoDestinoCriterioLista() As List(Of TipoDestinoCritFptED)
        Get
            Return m_fptTipoDestinoCriterioLista
        End Get
        Set(value As List(Of TipoDestinoCritFptED))
            m_fptTipoDestinoCriterioLista = value
        End Set
    End Property
    Public Property CdvTipoDestinoCriterioLista() As List(Of TipoDestinoCritCdvED)
        Get
            Return m_cdvTipoDestinoCriterioLista
        End Get
        Set(value As List(Of TipoDestinoCritCdvED))
            m_cdvTipoDestinoCriterioLista = value
        End Set
    End Property
    Public Property TipoDestinoCriterioDenunciaLista() As List(Of TipoDestinoCritDenunciaED)
        Get
            Return m_tipoDestinoCriterioDenunLista
        End Get
        Set(value As List(Of TipoDestinoCritDenunciaED))
            m_tipoDestinoCriterioDenunLista = value
        End Set
    End Property
    ''' <summary>
    ''' Like the other list properties, this one stores whatever reference it is given, including
    ''' Nothing, and performs no check.
    ''' </summary>
    Public Property SubCritAssocCritLista() As List(Of SubCritAssocCritED)
        Get
            Return m_subCritAssocCrit
        End Get
        Set(value As List(Of SubCritAssocCritED))
            m_subCritAssocCrit = value
        End Set
    End Property

    ''' <summary>
    ''' Declared with Dim at class level, which makes this field Private, the same as the m_ fields
    ''' above.
    ''' </summary>
    Dim m_descItem As String
    Public Property DescItem As String
        Get
            Return m_descItem
        End Get
        Set(value As String)
            m_descItem = value
        End Set
    End Property

End Class
