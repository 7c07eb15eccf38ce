''' <summary>
''' Holds an integer identifier, a Descricao string, an integer TpSituacao and a NroIntCriterioFixo
''' value, each as a plain read-write property with no checks.
''' </summary>
Public Class SubCriterioFiscED

    Private m_nroIntSubCriterioFisc As Integer
    Property NroIntSubCriterioFisc() As Integer
        Get
            Return m_nroIntSubCriterioFisc
        End Get
        Set(ByVal Value As Integer)
            m_nroIntSubCriterioFisc = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts as Nothing, not an empty string, until it is assigned.
    ''' </summary>
    Private m_descricao As String
    Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(ByVal Value As String)
            m_descricao = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain Integer, so an unset situation reads as 0, whereas criterioFiscalizacaoVeiED keeps its
    ''' TpSituacao as Nullable.
    ''' </summary>
    Private m_tpSituacao As Integer
    Public Property TpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(ByVal value As Integer)
            m_tpSituacao = value
        End Set
    End Property

    Private m_nroIntCriterioFixo As Integer
    Public Property NroIntCriterioFixo() As Integer
        Get
            Return m_nroIntCriterioFixo
        End Get
        Set(ByVal value As Integer)
            m_nroIntCriterioFixo = value
        End Set
    End Property

End Class
