''' <summary>
''' A region of one reference year, as the local base keeps it. MunSedeCodRegNomeReg is the text
''' the region combos show.
''' </summary>
Public Class RegiaoED

#Region "Atributos"

    ''' <summary>
    ''' NroIntRegiao and AnoRegiao read 0 and the two texts read Nothing until set. No property
    ''' checks its value.
    ''' </summary>
    Private m_nroIntRegiao As Integer
    Private m_anoRegiao As Integer
    Private m_descricao As String
    ''' <summary>
    ''' Stored as given. The class never composes this text from Descricao or the other fields, so
    ''' the caller has to fill it.
    ''' </summary>
    Private m_munSedeCodRegNomeReg As String

#End Region

#Region "Propriedades"

    Public Property NroIntRegiao() As Integer
        Get
            Return m_nroIntRegiao
        End Get
        Set(value As Integer)
            m_nroIntRegiao = value
        End Set
    End Property

    Public Property AnoRegiao() As Integer
        Get
            Return m_anoRegiao
        End Get
        Set(value As Integer)
            m_anoRegiao = value
        End Set
    End Property

    Public Property Descricao() As String
        Get
            Return m_descricao
        End Get
        Set(value As String)
            m_descricao = value
        End Set
    End Property

    Public Property MunSedeCodRegNomeReg() As String
        Get
            Return m_munSedeCodRegNomeReg
        End Get
        Set(value As String)
            m_munSedeCodRegNomeReg = value
        End Set
    End Property

#End Region

End Class
