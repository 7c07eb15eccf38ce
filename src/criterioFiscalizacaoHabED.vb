' Holds one criterion record as seven private fields with pass-through properties and no logic. It
' matches CriterioFiscFptED field for field, apart from the extra download timestamp. Because
' these are separate classes with no shared base, converting one to the other means copying each
' property by hand.
Imports PRCAFLIB


''' <summary>
''' The class name starts lower case. Visual Basic resolves type names without regard to case, so
''' references may use either form.
''' </summary>
Public Class criterioFiscalizacaoHabED

#Region "Atributos"

    Private m_nroIntCritFiscHab As Integer

    Private m_descricao As String

    Private m_indHomologacaoCaf As String

    ''' <summary>
    ''' Nullable Short, so an evaluation type that was never set stays distinct from 0.
    ''' </summary>
    Private m_codGddTipoAvaliacao As Nullable(Of Short)

    ''' <summary>
    ''' Plain Integer with no allowed-value check. It reads 0 until assigned.
    ''' </summary>
    Private m_tpSituacao As Integer

    ''' <summary>
    ''' Non-nullable DateTime, so an instance never given a download time reports DateTime.MinValue.
    ''' </summary>
    Private m_dthDownload As DateTime

    ''' <summary>
    ''' Plain Integer, unlike the nullable evaluation type above, so an absent code reads as 0.
    ''' </summary>
    Private m_codGddNaturezaInfr As Integer

#End Region

#Region "Propriedades"

    Public Property NroIntCritFiscHab() As Integer
        Get
            Return m_nroIntCritFiscHab
        End Get
        Set(value As Integer)
            m_nroIntCritFiscHab = value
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

    Public Property IndHomologacaoCaf() As String
        Get
            Return m_indHomologacaoCaf
        End Get
        Set(value As String)
            m_indHomologacaoCaf = value
        End Set
    End Property

    Public Property CodGddTipoAvaliacao() As Nullable(Of Short)
        Get
            Return m_codGddTipoAvaliacao
        End Get
        Set(value As Nullable(Of Short))
            m_codGddTipoAvaliacao = value
        End Set
    End Property

    Public Property TpSituacao() As Integer
        Get
            Return m_tpSituacao
        End Get
        Set(value As Integer)
            m_tpSituacao = value
        End Set
    End Property

    Public Property DthDownload() As DateTime
        Get
            Return m_dthDownload
        End Get
        Set(value As DateTime)
            m_dthDownload = value
        End Set
    End Property
    Public Property CodGddNaturezaInfr() As Integer
        Get
            Return m_codGddNaturezaInfr
        End Get
        Set(value As Integer)
            m_codGddNaturezaInfr = value
        End Set
    End Property


#End Region

End Class
