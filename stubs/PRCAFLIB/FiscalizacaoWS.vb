' Stand-in for the CAF library's generated WCF client of the Fiscalizacao service (namespace FiscalizacaoWS):
' only the ED types, members and operations that TELLEREN calls, in the generated proxy style. The ED
' elements carry no Order: Mono's XmlSerializer stops reading an ordered type at the first element it
' does not know, and the service's records hold more fields than these types name.
Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports System.Xml.Schema

Namespace FiscalizacaoWS

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Enum enumCodGddTipoFiscalizacao
        Programada=1
        NaoProgramada=2
        Retorno=3
    End Enum

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Enum enumGddTipoDestino
        pendencia=1
        apontamento=2
        ressalva=5
        aprovacao=6
    End Enum

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Enum enumGddTipoFiscalizacao
        ordinaria=1
        denuncia=2
    End Enum

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Enum enumGddSituacaoFiscaliz
        concParcialPend=6
    End Enum

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Enum enumGddTipoDistribuicao
        denuncia=1
        certifSuspensa=3
        pendencia=5
        apontamentos=6
        pendApont=4
        fiscalizAcompanhada=2
    End Enum

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Enum TipoFiscalizacaoEnum
        Proprio=2
    End Enum

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Enum TipoExpedienteEnum
        Vistoria=7
    End Enum

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class atividadeProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k208Nome As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class avaliacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ajuda As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property controlePropriedades As controlePropriedades
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crdCriterioFiscalizacaoED As criterioFiscalizacaoCrdED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property criterioFiscalizacaoCredenciadoED As criterioFiscalizacaoCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property criterioFiscCdvED As criterioFiscCdvED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property criterioFiscDenunciaED As criterioFiscDenunciaED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property criterioFiscFptED As criterioFiscFptED
        <XmlElement("destino", Form:=XmlSchemaForm.Unqualified)> Public Property destino As destinoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property habCriterioFiscalizacaoED As criterioFiscalizacaoHabED
        <XmlElement("historicoAvaliacaoED", Form:=XmlSchemaForm.Unqualified)> Public Property historicoAvaliacaoED As historicoAvaliacaoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntAvaliacao As Integer
        <XmlIgnore> Public Property nroIntAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCdv As Integer
        <XmlIgnore> Public Property nroIntCritFiscCdvSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCrd As Integer
        <XmlIgnore> Public Property nroIntCritFiscCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscDenuncia As Integer
        <XmlIgnore> Public Property nroIntCritFiscDenunciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscHab As Integer
        <XmlIgnore> Public Property nroIntCritFiscHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscVei As Integer
        <XmlIgnore> Public Property nroIntCritFiscVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntItemFiscalizado As Integer
        <XmlIgnore> Public Property nroIntItemFiscalizadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntSubCritAssocCrit As Integer
        <XmlIgnore> Public Property nroIntSubCritAssocCritSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoGrau As Integer
        <XmlIgnore> Public Property nroIntTipoGrauSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoResultado As Integer
        <XmlIgnore> Public Property nroIntTipoResultadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property subCritAssocCritED As subCritAssocCritED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property veiCriterioFiscalizacaoED As criterioFiscalizacaoVeiED
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class cancelamentoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codUsuarioCancelamento As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property motivoCancelamentoFiscalizacaoED As motivoCancelamentoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeUsuarioCancelamento As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCancFiscaliz As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotCancFiscaliz As Integer
        <XmlIgnore> Public Property nroIntMotCancFiscalizSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class controlePropriedades
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ctrDthAtu As Date
        <XmlIgnore> Public Property ctrDthAtuSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class crdMotivoLiberacaoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCrd As Integer
        <XmlIgnore> Public Property nroIntCritFiscCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotLibCritCrd As Integer
        <XmlIgnore> Public Property nroIntMotLibCritCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotLiberacaoCrd As Integer
        <XmlIgnore> Public Property nroIntMotLiberacaoCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class crdMotivoRetencaoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCrd As Integer
        <XmlIgnore> Public Property nroIntCritFiscCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotRetCritCrd As Integer
        <XmlIgnore> Public Property nroIntMotRetCritCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotRetencaoCrd As Integer
        <XmlIgnore> Public Property nroIntMotRetencaoCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class crdTipoDestinoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCrd As Integer
        <XmlIgnore> Public Property nroIntCritFiscCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoDestinoCritCrd As Integer
        <XmlIgnore> Public Property nroIntTipoDestinoCritCrdSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class credenciadoED
        <XmlElement("cafPenalidades", Form:=XmlSchemaForm.Unqualified)> Public Property cafPenalidades As profissionalED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200Cep As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodCliente As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodLogr As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200CodMunic As Integer
        <XmlIgnore> Public Property k200CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200Compl As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200NomeAbrev As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200Nro As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200Regional As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200RzSocial As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200SamVencto As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k200TpCreden As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property municipioED As municipioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nome As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeFantasia As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntRegiao As Integer
        <XmlIgnore> Public Property nroIntRegiaoSpecified As Boolean
        <XmlElement("profissionaisDesvinculados", Form:=XmlSchemaForm.Unqualified)> Public Property profissionaisDesvinculados As profissionalED()
        <XmlElement("profissionaisVinculados", Form:=XmlSchemaForm.Unqualified)> Public Property profissionaisVinculados As profissionalED()
        <XmlElement("telefoneED", Form:=XmlSchemaForm.Unqualified)> Public Property telefoneED As telefoneED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtMunicipio As String
        <XmlElement("veiculosDesvinculados", Form:=XmlSchemaForm.Unqualified)> Public Property veiculosDesvinculados As veiculoED()
        <XmlElement("veiculosVinculados", Form:=XmlSchemaForm.Unqualified)> Public Property veiculosVinculados As veiculoED()
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property individuoED As individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Categ2r As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Categ4r As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205CodIndiv As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205CodMunic As Integer
        <XmlIgnore> Public Property k205CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205DocIdent As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205DtValCnh As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Nome As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205Registro As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k205UfDocIdent As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property municipioED As municipioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntRegiao As Integer
        <XmlIgnore> Public Property nroIntRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProfissionalED As tipoProfissionalED
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class criterioFiscalizacaoCrdED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ajuda As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddNaturezaInfr As SByte
        <XmlIgnore> Public Property codGddNaturezaInfrSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement("crdTipoDestinoCriterioED", Form:=XmlSchemaForm.Unqualified)> Public Property crdTipoDestinoCriterioED As crdTipoDestinoCriterioED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indHomologacaoCaf As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCrd As Integer
        <XmlIgnore> Public Property nroIntCritFiscCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class criterioFiscalizacaoCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ajuda As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddNaturezaInfr As Short
        <XmlIgnore> Public Property codGddNaturezaInfrSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indHomologacaoCaf As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntItemCreden As Integer
        <XmlIgnore> Public Property nroIntItemCredenSpecified As Boolean
        <XmlElement("tipoDestinoCriterioCredenciado", Form:=XmlSchemaForm.Unqualified)> Public Property tipoDestinoCriterioCredenciado As tipoDestinoCriterioCredenciadoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCredenKgid213 As Short
        <XmlIgnore> Public Property tpCredenKgid213Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpProfisKgid206 As Short
        <XmlIgnore> Public Property tpProfisKgid206Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class criterioFiscalizacaoHabED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ajuda As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddNaturezaInfr As SByte
        <XmlIgnore> Public Property codGddNaturezaInfrSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement("habTipoDestinoCriterioED", Form:=XmlSchemaForm.Unqualified)> Public Property habTipoDestinoCriterioED As habTipoDestinoCriterioED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indHomologacaoCaf As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscHab As Integer
        <XmlIgnore> Public Property nroIntCritFiscHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class criterioFiscalizacaoVeiED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ajuda As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddNaturezaInfr As SByte
        <XmlIgnore> Public Property codGddNaturezaInfrSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indHomologacaoCaf As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscVei As Integer
        <XmlIgnore> Public Property nroIntCritFiscVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
        <XmlElement("veiTipoDestinoCriterioED", Form:=XmlSchemaForm.Unqualified)> Public Property veiTipoDestinoCriterioED As veiTipoDestinoCriterioED()
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class criterioFiscCdvED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddNaturezaInfr As SByte
        <XmlIgnore> Public Property codGddNaturezaInfrSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indHomologacaoCaf As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCdv As Integer
        <XmlIgnore> Public Property nroIntCritFiscCdvSpecified As Boolean
        <XmlElement("tipoDestinoCritCdvED", Form:=XmlSchemaForm.Unqualified)> Public Property tipoDestinoCritCdvED As tipoDestinoCritCdvED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class criterioFiscDenunciaED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indHomologacaoCaf As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indRelatorioFiscalizacao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscDenuncia As Integer
        <XmlIgnore> Public Property nroIntCritFiscDenunciaSpecified As Boolean
        <XmlElement("tipoDestinoCritDenunciaED", Form:=XmlSchemaForm.Unqualified)> Public Property tipoDestinoCritDenunciaED As tipoDestinoCritDenunciaED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class criterioFiscFptED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ajuda As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddNaturezaInfr As SByte
        <XmlIgnore> Public Property codGddNaturezaInfrSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoAvaliacao As Short
        <XmlIgnore> Public Property codGddTipoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indHomologacaoCaf As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement("tipoDestinoCritFptED", Form:=XmlSchemaForm.Unqualified)> Public Property tipoDestinoCritFptED As tipoDestinoCritFptED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class dadosCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cep As Integer
        <XmlIgnore> Public Property cepSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codMunicipio As Integer
        <XmlIgnore> Public Property codMunicipioSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codMunicipioSede As Integer
        <XmlIgnore> Public Property codMunicipioSedeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codRegional As Short
        <XmlIgnore> Public Property codRegionalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthValidadeCreden As Date
        <XmlIgnore> Public Property dthValidadeCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property endereco As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indResponsavelPresente As String
        <XmlElement("listaPenalidadeED", Form:=XmlSchemaForm.Unqualified)> Public Property listaPenalidadeED As penalidadeED()
        <XmlElement("listaProfisVincDesvincED", Form:=XmlSchemaForm.Unqualified)> Public Property listaProfisVincDesvincED As profisVincDesvincED()
        <XmlElement("listaVeicVincDesvincED", Form:=XmlSchemaForm.Unqualified)> Public Property listaVeicVincDesvincED As veicVincDesvincED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nome As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeFantasia As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeMunicipio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeMunicipioSede As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeRegional As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property telefone As Long
        <XmlIgnore> Public Property telefoneSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class destinoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthLimitePendencia As Date
        <XmlIgnore> Public Property dthLimitePendenciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntAvaliacao As Integer
        <XmlIgnore> Public Property nroIntAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class distribuicaoExpedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthDevolucao As Date
        <XmlIgnore> Public Property dthDevolucaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthDistribuicao As Date
        <XmlIgnore> Public Property dthDistribuicaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthRecebimentoDistribuicao As Date
        <XmlIgnore> Public Property dthRecebimentoDistribuicaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property equipeED As equipeED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property expedienteAux As expedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indCorrecao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntDistribuicaoExp As Integer
        <XmlIgnore> Public Property nroIntDistribuicaoExpSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipe As Integer
        <XmlIgnore> Public Property nroIntEquipeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntExpediente As Integer
        <XmlIgnore> Public Property nroIntExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscal As Integer
        <XmlIgnore> Public Property nroIntFiscalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotDevolExpediente As Integer
        <XmlIgnore> Public Property nroIntMotDevolExpedienteSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class encaminhamentoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoEncaminhamento As Integer
        <XmlIgnore> Public Property codGddTipoEncaminhamentoSpecified As Boolean
        <XmlElement("encaminhamentos", Form:=XmlSchemaForm.Unqualified)> Public Property encaminhamentos As encaminhamentoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEncaminhamento As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntObsEncaminhamento As Integer
        <XmlIgnore> Public Property nroIntObsEncaminhamentoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As Integer
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class equipeED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement("equipeFiscal", Form:=XmlSchemaForm.Unqualified)> Public Property equipeFiscal As equipeFiscalED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipe As Integer
        <XmlIgnore> Public Property nroIntEquipeSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class equipeFiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property fiscalED As fiscalED
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class expedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoNroExp As Integer
        <XmlIgnore> Public Property anoNroExpSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codClienteKgid200 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codFiscalizacaoFormatado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddSituacaoExpediente As Integer
        <XmlIgnore> Public Property codGddSituacaoExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoExpediente As Integer
        <XmlIgnore> Public Property codGddTipoExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoProtocolo As Integer
        <XmlIgnore> Public Property codGddTipoProtocoloSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property contatoDenunciante As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property distribuicaoExpedienteDevolNull As distribuicaoExpedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentKgid205 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthCancelamento As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthDenuncia As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthFato As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthInclusao As Date
        <XmlIgnore> Public Property dthInclusaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthPrevFiscalizCompl As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property expedientes As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeDenunciante As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroFolhas As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntExpediente As Integer
        <XmlIgnore> Public Property nroIntExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacaoOrigem As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoOrigemSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMeioRecDenuncia As Integer
        <XmlIgnore> Public Property nroIntMeioRecDenunciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoDenuncia As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProtocolo As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqNroExp As Integer
        <XmlIgnore> Public Property seqNroExpSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property sinteseExpediente As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCredenKgid213 As Short
        <XmlIgnore> Public Property tpCredenKgid213Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpProfisKgid206 As Short
        <XmlIgnore> Public Property tpProfisKgid206Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentKgid205 As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class fiscalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeFiscal As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscal As Integer
        <XmlIgnore> Public Property nroIntFiscalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroMatriculaId As Long
        <XmlIgnore> Public Property nroMatriculaIdSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class fiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoCodFisc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoRegiao As Integer
        <XmlIgnore> Public Property anoRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cancelamentoFiscalizacao As cancelamentoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codClienteKgid200 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddSituacaoFiscaliz As Integer
        <XmlIgnore> Public Property codGddSituacaoFiscalizSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoFiscalizacao As Integer
        <XmlIgnore> Public Property codGddTipoFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codMunicipioPesquisa As Integer
        <XmlIgnore> Public Property codMunicipioPesquisaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property controlePropriedades As controlePropriedades
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoED As credenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoProfissionalED As credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dadosCredenciadoED As dadosCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property distribuicaoExpedienteEDOrigemFiscalizacao As distribuicaoExpedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentKgid205 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthAbertura As Date
        <XmlIgnore> Public Property dthAberturaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthAberturaFinal As Date
        <XmlIgnore> Public Property dthAberturaFinalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthCancelamento As Date
        <XmlIgnore> Public Property dthCancelamentoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthCargaOffline As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthCargaOnline As Date
        <XmlIgnore> Public Property dthCargaOnlineSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerramento As Date
        <XmlIgnore> Public Property dthEncerramentoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerramentoFinal As Date
        <XmlIgnore> Public Property dthEncerramentoFinalSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthInicio As Date
        <XmlIgnore> Public Property dthInicioSpecified As Boolean
        <XmlElement("encaminhamentos", Form:=XmlSchemaForm.Unqualified)> Public Property encaminhamentos As encaminhamentoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property equipeED As equipeED
        <XmlElement("expedientes", Form:=XmlSchemaForm.Unqualified)> Public Property expedientes As expedienteED()
        <XmlElement("fiscalizacaoExpedienteED", Form:=XmlSchemaForm.Unqualified)> Public Property fiscalizacaoExpedienteED As fiscalizacaoExpedienteED()
        <XmlElement("gruposFiscalizados", Form:=XmlSchemaForm.Unqualified)> Public Property gruposFiscalizados As grupoFiscalizadoED()
        <XmlElement("historicoFiscalizacao", Form:=XmlSchemaForm.Unqualified)> Public Property historicoFiscalizacao As historicoFiscalizacaoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indNaoValidaCredenAtivo As Boolean
        <XmlIgnore> Public Property indNaoValidaCredenAtivoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indProfisDesvinc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indProfisVinc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indVeicDesvinc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indVeicVinc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property msgConfirmaAberturaNP As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nome As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeFantasia As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeMunicipioSede As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntEquipe As Integer
        <XmlIgnore> Public Property nroIntEquipeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalAuxiliar As Integer
        <XmlIgnore> Public Property nroIntFiscalAuxiliarSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntRegiao As Integer
        <XmlIgnore> Public Property nroIntRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqCodFisc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCredenKgid213 As Short
        <XmlIgnore> Public Property tpCredenKgid213Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpProfisKgid206 As Short
        <XmlIgnore> Public Property tpProfisKgid206Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtMunicipio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentKgid205 As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class fiscalizacaoExpedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property expedienteED As expedienteED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntExpediente As Integer
        <XmlIgnore> Public Property nroIntExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizExpediente As Integer
        <XmlIgnore> Public Property nroIntFiscalizExpedienteSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class grupoFiscalizadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codServico As Integer
        <XmlElement("itensFiscalizados", Form:=XmlSchemaForm.Unqualified)> Public Property itensFiscalizados As itemFiscalizadoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeGrupoFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntGrupoFiscalizado As Integer
        <XmlIgnore> Public Property nroIntGrupoFiscalizadoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class habServicoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codServKgid154 As Short
        <XmlIgnore> Public Property codServKgid154Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscHab As Integer
        <XmlIgnore> Public Property nroIntCritFiscHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntServicoCriterioHab As Integer
        <XmlIgnore> Public Property nroIntServicoCriterioHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class habTipoDestinoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscHab As Integer
        <XmlIgnore> Public Property nroIntCritFiscHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoDestinoCritHab As Integer
        <XmlIgnore> Public Property nroIntTipoDestinoCritHabSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class historicoAvaliacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoCodFiscOrigem As Integer
        <XmlIgnore> Public Property anoCodFiscOrigemSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntAvaliacao As Integer
        <XmlIgnore> Public Property nroIntAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntAvaliacaoOrigem As Integer
        <XmlIgnore> Public Property nroIntAvaliacaoOrigemSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacaoOrigem As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoOrigemSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntHistoricoAvaliacao As Integer
        <XmlIgnore> Public Property nroIntHistoricoAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqCodFiscOrigem As Integer
        <XmlIgnore> Public Property seqCodFiscOrigemSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class historicoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoCodFisc As Short
        <XmlIgnore> Public Property anoCodFiscSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codAnoSeq As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codClienteKgid200 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoExpediente As Integer
        <XmlIgnore> Public Property codGddTipoExpedienteSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoFiscalizacao As Integer
        <XmlIgnore> Public Property codGddTipoFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTpFiscalizacao As Short
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoAvaliacao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoCriterio As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoItemFisc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoItemFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoNomeGrupo As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentKgid205 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthAbertura As Date
        <XmlIgnore> Public Property dthAberturaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerramento As Date
        <XmlIgnore> Public Property dthEncerramentoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthLimitePendencia As Date
        <XmlIgnore> Public Property dthLimitePendenciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property formRenachKgid161Cfc As String
        <XmlElement("historicoAvaliacaoED", Form:=XmlSchemaForm.Unqualified)> Public Property historicoAvaliacaoED As historicoAvaliacaoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indNaoExibirHistorico As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroAutorizaKvin245Fpt As Long
        <XmlIgnore> Public Property nroAutorizaKvin245FptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntAvaliacao As Integer
        <XmlIgnore> Public Property nroIntAvaliacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCrd As Integer
        <XmlIgnore> Public Property nroIntCritFiscCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscDenun As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscDenuncia As Integer
        <XmlIgnore> Public Property nroIntCritFiscDenunciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscHab As Integer
        <XmlIgnore> Public Property nroIntCritFiscHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscVei As Integer
        <XmlIgnore> Public Property nroIntCritFiscVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntGrupoFiscalizado As Integer
        <XmlIgnore> Public Property nroIntGrupoFiscalizadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntHistoricoFisc As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntItemFiscalizado As Integer
        <XmlIgnore> Public Property nroIntItemFiscalizadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProcessoFpt As Long
        <XmlIgnore> Public Property nroProcessoFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProcessoKvin80Crva As Long
        <XmlIgnore> Public Property nroProcessoKvin80CrvaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nsuKCrd100Crd As Long
        <XmlIgnore> Public Property nsuKCrd100CrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqCodFisc As Integer
        <XmlIgnore> Public Property seqCodFiscSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentKgid205 As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class individuoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k251CategAtual As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k251Nome As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k251Registro As Long
        <XmlIgnore> Public Property k251RegistroSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k251SamdValid As Integer
        <XmlIgnore> Public Property k251SamdValidSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class itemFiscalizadoED
        <XmlElement("avaliacoes", Form:=XmlSchemaForm.Unqualified)> Public Property avaliacoes As avaliacaoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property chassiCrd As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codCursoK510Cfc As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codIndivCfc As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codServico As Integer
        <XmlElement("crdCriterioFiscalizacao", Form:=XmlSchemaForm.Unqualified)> Public Property crdCriterioFiscalizacao As criterioFiscalizacaoCrdED()
        <XmlElement("criterioFiscalizacaoCredenciado", Form:=XmlSchemaForm.Unqualified)> Public Property criterioFiscalizacaoCredenciado As criterioFiscalizacaoCredenciadoED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentCandCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentExamCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentInstrutorCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentRgIvd As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dtAberturaProcesso As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dtConclusaoCfc As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dtFabrFpt As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dtProcessoCrd As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dtProcessoCrva As Date
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property formRenachKgid161Cfc As String
        <XmlElement("fptCriterioFiscalizacao", Form:=XmlSchemaForm.Unqualified)> Public Property fptCriterioFiscalizacao As criterioFiscFptED()
        <XmlElement("habCriterioFiscalizacao", Form:=XmlSchemaForm.Unqualified)> Public Property habCriterioFiscalizacao As criterioFiscalizacaoHabED()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property horaCfc As Date
        <XmlIgnore> Public Property horaCfcSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeCandidatoCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeExaminadorCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeGrupoFiscalizado As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeInstrutorCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeIvdCrva As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroAutorizaKvin245Fpt As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroAutorizKvin245FPT As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntFiscalizacao As Integer
        <XmlIgnore> Public Property nroIntFiscalizacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntGrupoFiscalizado As Integer
        <XmlIgnore> Public Property nroIntGrupoFiscalizadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntItemFiscalizado As Integer
        <XmlIgnore> Public Property nroIntItemFiscalizadoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroItemFiscalizado As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProcessoFpt As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroProcessoKvin80Crva As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroQuilometragemCfc As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nsuKcrd100Crd As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property placaCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property placaCrd As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property placaCrva As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property placaFpt As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property situacaoKgid161Cfc As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentCandCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentExamCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentInstrutorCfc As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentIvd As String
        <XmlElement("veiCriterioFiscalizacao", Form:=XmlSchemaForm.Unqualified)> Public Property veiCriterioFiscalizacao As criterioFiscalizacaoVeiED()
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class motivoCancelamentoFiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class municipioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codigoRegiao As Integer
        <XmlIgnore> Public Property codigoRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codMunSedeRegiao As Integer
        <XmlIgnore> Public Property codMunSedeRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricaoRegiao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32Cep As Integer
        <XmlIgnore> Public Property k32CepSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32CodMunic As Integer
        <XmlIgnore> Public Property k32CodMunicSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32CodMunSede As Integer
        <XmlIgnore> Public Property k32CodMunSedeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k32NomeMunic As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeMunicipioSede As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntRegiao As Integer
        <XmlIgnore> Public Property nroIntRegiaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class penalidadeED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dadosCredenciadoED As dadosCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property hmsTransKgid228 As Integer
        <XmlIgnore> Public Property hmsTransKgid228Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property samdEncvincKgid228 As Integer
        <XmlIgnore> Public Property samdEncvincKgid228Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property samdImposicKgid228 As Integer
        <XmlIgnore> Public Property samdImposicKgid228Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property samdTransKgid228 As Integer
        <XmlIgnore> Public Property samdTransKgid228Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property samdValidKgid228d As Integer
        <XmlIgnore> Public Property samdValidKgid228dSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqTextoKgid228 As Integer
        <XmlIgnore> Public Property seqTextoKgid228Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property seqTextoKgid260 As Integer
        <XmlIgnore> Public Property seqTextoKgid260Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property textoKgid260 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpHistK528 As Integer
        <XmlIgnore> Public Property tpHistK528Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property valorMultaKgid228d As Double
        <XmlIgnore> Public Property valorMultaKgid228dSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class profissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cafPenalidadeDescricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property cafPenalidadeTextoKgid260 As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property credenciadoProfissionalED As credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228DocIdent As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228HmsTrans As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdEncvinc As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdImposic As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdTrans As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SamdValid As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228SeqTexto As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228TpHist As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228TpProfis As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228UfDocIdent As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k228ValorMulta As Decimal
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProfissionalED As tipoProfissionalED
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class profisVincDesvincED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dadosCredenciadoED As dadosCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property docIdentProfis As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthContrat As Long
        <XmlIgnore> Public Property dthContratSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthEncerram As Long
        <XmlIgnore> Public Property dthEncerramSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthValidadeCnh As Long
        <XmlIgnore> Public Property dthValidadeCnhSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthVenctoGad As Long
        <XmlIgnore> Public Property dthVenctoGadSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property indResponsavel As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nomeProfis As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroCnh As Long
        <XmlIgnore> Public Property nroCnhSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCateg2r As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpCateg4r As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpProfisKgid206 As Short
        <XmlIgnore> Public Property tpProfisKgid206Specified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtFuncao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ufDocIdentProfis As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class subCritAssocCritED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property anoRegiao As Integer
        <XmlIgnore> Public Property anoRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codMunicSede As Integer
        <XmlIgnore> Public Property codMunicSedeSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codRegiao As Integer
        <XmlIgnore> Public Property codRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crdCriterioFiscalizacaoED As criterioFiscalizacaoCrdED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crdMotivoLiberacaoCriterioED As crdMotivoLiberacaoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crdMotivoRetencaoCriterioED As crdMotivoRetencaoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property habCriterioFiscalizacaoED As criterioFiscalizacaoHabED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property habServicoCriterioED As habServicoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property hsDeslocDentroRegiao As Date
        <XmlIgnore> Public Property hsDeslocDentroRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroDistanciaKmPoa As Integer
        <XmlIgnore> Public Property nroDistanciaKmPoaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotLibCritCrd As Integer
        <XmlIgnore> Public Property nroIntMotLibCritCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntMotRetCritCrd As Integer
        <XmlIgnore> Public Property nroIntMotRetCritCrdSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntRegiao As Integer
        <XmlIgnore> Public Property nroIntRegiaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntServicoCriterioHab As Integer
        <XmlIgnore> Public Property nroIntServicoCriterioHabSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntSubCritAssocCrit As Integer
        <XmlIgnore> Public Property nroIntSubCritAssocCritSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntSubCriterioFisc As Integer
        <XmlIgnore> Public Property nroIntSubCriterioFiscSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritCdv As Integer
        <XmlIgnore> Public Property nroIntTpProcCritCdvSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritFpt As Integer
        <XmlIgnore> Public Property nroIntTpProcCritFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritVei As Integer
        <XmlIgnore> Public Property nroIntTpProcCritVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property subCriterioFiscED As subCriterioFiscED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProcessoCriterioED As tipoProcessoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProcessoCriterioFptED As tipoProcessoCriterioFptED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class subCriterioFiscED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property descricao As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntSubCriterioFisc As Integer
        <XmlIgnore> Public Property nroIntSubCriterioFiscSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedadesLista As propriedadesLista
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class telefoneED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k193Ddd As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k193NroFone As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoDestinoCritCdvED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCdv As Integer
        <XmlIgnore> Public Property nroIntCritFiscCdvSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDestCritCdv As Integer
        <XmlIgnore> Public Property nroIntTpDestCritCdvSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoDestinoCritDenunciaED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscDenuncia As Integer
        <XmlIgnore> Public Property nroIntCritFiscDenunciaSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDesCritDenu As Integer
        <XmlIgnore> Public Property nroIntTpDesCritDenuSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoDestinoCriterioCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDesCritCred As Integer
        <XmlIgnore> Public Property nroIntTpDesCritCredSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoDestinoCritFptED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDestCritFpt As Integer
        <XmlIgnore> Public Property nroIntTpDestCritFptSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoProcessoCriterioCdvED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCdv As Integer
        <XmlIgnore> Public Property nroIntCritFiscCdvSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscVei As Integer
        <XmlIgnore> Public Property nroIntCritFiscVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritCdv As Integer
        <XmlIgnore> Public Property nroIntTpProcCritCdvSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritFpt As Integer
        <XmlIgnore> Public Property nroIntTpProcCritFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritVei As Integer
        <XmlIgnore> Public Property nroIntTpProcCritVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProcessoKvin83d As Integer
        <XmlIgnore> Public Property tipoProcessoKvin83dSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoProcessoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscVei As Integer
        <XmlIgnore> Public Property nroIntCritFiscVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritVei As Integer
        <XmlIgnore> Public Property nroIntTpProcCritVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProcessoKvin83d As Integer
        <XmlIgnore> Public Property tipoProcessoKvin83dSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoProcessoCriterioFptED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscFpt As Integer
        <XmlIgnore> Public Property nroIntCritFiscFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpProcCritFpt As Integer
        <XmlIgnore> Public Property nroIntTpProcCritFptSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tipoProcessoKvin83d As Integer
        <XmlIgnore> Public Property tipoProcessoKvin83dSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property tpSituacao As SByte
        <XmlIgnore> Public Property tpSituacaoSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class tipoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property atividadeProfissionalED As atividadeProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k206SamdVenGad As Integer
        <XmlIgnore> Public Property k206SamdVenGadSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k206TpProfis As Short
        <XmlIgnore> Public Property k206TpProfisSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class veiculoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ensinaCNH As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k230AnoFab As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k230KmAtual As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k230Marca As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k230Placa As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k230SamdDesvinc As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k230SamdVinc As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property k230TpVeiculo As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtCategoria As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property vencimentoLicenciamento As Long
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property vinculacao As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class veicVincDesvincED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property ano As Integer
        <XmlIgnore> Public Property anoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dadosCredenciadoED As dadosCredenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthDesvinculacao As Long
        <XmlIgnore> Public Property dthDesvinculacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthVenctoLicenc As Long
        <XmlIgnore> Public Property dthVenctoLicencSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property dthVinculacao As Long
        <XmlIgnore> Public Property dthVinculacaoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property kmAtual As Integer
        <XmlIgnore> Public Property kmAtualSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroPlaca As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtCategoria As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtEnsinaCnh As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtK230TpVeiculo As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtMarca As String
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property txtVinculacao As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Partial Public Class veiTipoDestinoCriterioED
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property codGddTipoDestino As Short
        <XmlIgnore> Public Property codGddTipoDestinoSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscCreden As Integer
        <XmlIgnore> Public Property nroIntCritFiscCredenSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntCritFiscVei As Integer
        <XmlIgnore> Public Property nroIntCritFiscVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTipoDestinoCritVei As Integer
        <XmlIgnore> Public Property nroIntTipoDestinoCritVeiSpecified As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property nroIntTpDesCritCred As Integer
        <XmlIgnore> Public Property nroIntTpDesCritCredSpecified As Boolean
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Class ordem
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property crescente As Boolean
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property propriedade As String
    End Class

    <XmlType([Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Class propriedadesLista
        <XmlElement("ordenacao", Form:=XmlSchemaForm.Unqualified)> Public Property ordenacao As ordem()
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property primeiro As Integer
        <XmlElement(Form:=XmlSchemaForm.Unqualified)> Public Property quantidade As Integer
    End Class

    <MessageContract(WrapperName:="alteraEquipeFiscalAux", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class alteraEquipeFiscalAuxRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="alteraEquipeFiscalAuxResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class alteraEquipeFiscalAuxResponse1
    End Class

    <MessageContract(WrapperName:="cancelaFiscalizacaoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cancelaFiscalizacaoCoordenadorRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As cancelamentoFiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As cancelamentoFiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="cancelaFiscalizacaoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cancelaFiscalizacaoCoordenadorResponse1
    End Class

    <MessageContract(WrapperName:="cancelaFiscalizacaoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cancelaFiscalizacaoFiscalRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As cancelamentoFiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As cancelamentoFiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="cancelaFiscalizacaoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cancelaFiscalizacaoFiscalResponse1
    End Class

    <MessageContract(WrapperName:="cargaOfflineCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cargaOfflineCoordenadorRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="cargaOfflineCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cargaOfflineCoordenadorResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="cargaOfflineFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cargaOfflineFiscalRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="cargaOfflineFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cargaOfflineFiscalResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="cargaOnline", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cargaOnlineRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="cargaOnlineResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class cargaOnlineResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="consulta", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="consultaDadosCredenciado", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaDadosCredenciadoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaDadosCredenciadoResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaDadosCredenciadoResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As credenciadoED
    End Class

    <MessageContract(WrapperName:="consultaEstruturaFiscalizacao", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaEstruturaFiscalizacaoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaEstruturaFiscalizacaoResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaEstruturaFiscalizacaoResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="consultaSimples", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaSimplesRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="consultaSimplesResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class consultaSimplesResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="incluiFiscalizacaoCoordenador", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiFiscalizacaoCoordenadorRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="incluiFiscalizacaoCoordenadorResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiFiscalizacaoCoordenadorResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="incluiFiscalizacaoFiscal", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiFiscalizacaoFiscalRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="incluiFiscalizacaoFiscalResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class incluiFiscalizacaoFiscalResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED
    End Class

    <MessageContract(WrapperName:="lista", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED()
    End Class

    <MessageContract(WrapperName:="listaAvaliacoes", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaAvaliacoesRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="listaAvaliacoesResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaAvaliacoesResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As avaliacaoED()
    End Class

    <MessageContract(WrapperName:="listaCredenciadoAFiscalizar", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaCredenciadoAFiscalizarRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As credenciadoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=1)> Public arg1 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As credenciadoED, ByVal arg1 As fiscalizacaoED)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaCredenciadoAFiscalizarResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaCredenciadoAFiscalizarResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As credenciadoED()
    End Class

    <MessageContract(WrapperName:="listaProfissionalAFiscalizar", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaProfissionalAFiscalizarRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As credenciadoProfissionalED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=1)> Public arg1 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As credenciadoProfissionalED, ByVal arg1 As fiscalizacaoED)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="listaProfissionalAFiscalizarResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class listaProfissionalAFiscalizarResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As credenciadoProfissionalED()
    End Class

    <MessageContract(WrapperName:="pesquisaFiscalizacao", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class pesquisaFiscalizacaoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="pesquisaFiscalizacaoResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class pesquisaFiscalizacaoResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED()
    End Class

    <MessageContract(WrapperName:="pesquisaFiscalizacaoComAviso", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class pesquisaFiscalizacaoComAvisoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=1)> Public arg1 As propriedadesLista
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED, ByVal arg1 As propriedadesLista)
            Me.arg0 = arg0
            Me.arg1 = arg1
        End Sub
    End Class

    <MessageContract(WrapperName:="pesquisaFiscalizacaoComAvisoResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class pesquisaFiscalizacaoComAvisoResponse1
        <XmlElement("return", Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As fiscalizacaoED()
    End Class

    <MessageContract(WrapperName:="verificaComplementacao", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class verificaComplementacaoRequest
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public arg0 As fiscalizacaoED
        Public Sub New()
        End Sub
        Public Sub New(ByVal arg0 As fiscalizacaoED)
            Me.arg0 = arg0
        End Sub
    End Class

    <MessageContract(WrapperName:="verificaComplementacaoResponse", WrapperNamespace:="http://fiscalizacao.caf.teltalix.com/", IsWrapped:=True)> Public Class verificaComplementacaoResponse1
        <XmlElement(Form:=XmlSchemaForm.Unqualified), MessageBodyMember([Namespace]:="http://fiscalizacao.caf.teltalix.com/", Order:=0)> Public [return] As String
    End Class

    <ServiceContract(ConfigurationName:="FiscalizacaoWS.FiscalizacaoRNImpl", [Namespace]:="http://fiscalizacao.caf.teltalix.com/")> Public Interface FiscalizacaoRNImpl
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function alteraEquipeFiscalAux(ByVal request As alteraEquipeFiscalAuxRequest) As alteraEquipeFiscalAuxResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function cancelaFiscalizacaoCoordenador(ByVal request As cancelaFiscalizacaoCoordenadorRequest) As cancelaFiscalizacaoCoordenadorResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function cancelaFiscalizacaoFiscal(ByVal request As cancelaFiscalizacaoFiscalRequest) As cancelaFiscalizacaoFiscalResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function cargaOfflineCoordenador(ByVal request As cargaOfflineCoordenadorRequest) As cargaOfflineCoordenadorResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function cargaOfflineFiscal(ByVal request As cargaOfflineFiscalRequest) As cargaOfflineFiscalResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function cargaOnline(ByVal request As cargaOnlineRequest) As cargaOnlineResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consulta(ByVal request As consultaRequest) As consultaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consultaDadosCredenciado(ByVal request As consultaDadosCredenciadoRequest) As consultaDadosCredenciadoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consultaEstruturaFiscalizacao(ByVal request As consultaEstruturaFiscalizacaoRequest) As consultaEstruturaFiscalizacaoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function consultaSimples(ByVal request As consultaSimplesRequest) As consultaSimplesResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function incluiFiscalizacaoCoordenador(ByVal request As incluiFiscalizacaoCoordenadorRequest) As incluiFiscalizacaoCoordenadorResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function incluiFiscalizacaoFiscal(ByVal request As incluiFiscalizacaoFiscalRequest) As incluiFiscalizacaoFiscalResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function lista(ByVal request As listaRequest) As listaResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaAvaliacoes(ByVal request As listaAvaliacoesRequest) As listaAvaliacoesResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaCredenciadoAFiscalizar(ByVal request As listaCredenciadoAFiscalizarRequest) As listaCredenciadoAFiscalizarResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function listaProfissionalAFiscalizar(ByVal request As listaProfissionalAFiscalizarRequest) As listaProfissionalAFiscalizarResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function pesquisaFiscalizacao(ByVal request As pesquisaFiscalizacaoRequest) As pesquisaFiscalizacaoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function pesquisaFiscalizacaoComAviso(ByVal request As pesquisaFiscalizacaoComAvisoRequest) As pesquisaFiscalizacaoComAvisoResponse1
        <OperationContract(Action:="", ReplyAction:="*"), XmlSerializerFormat()> Function verificaComplementacao(ByVal request As verificaComplementacaoRequest) As verificaComplementacaoResponse1
    End Interface

    Public Class FiscalizacaoRNImplClient
        Inherits ClientBase(Of FiscalizacaoRNImpl)
        ''' <summary>
        ''' As with the Fiscal client, this stub has only the binding-and-address constructor. A
        ''' svcutil-generated client also offers the parameterless constructor and the ones that
        ''' take a configuration name, which load the endpoint from the configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        Public Sub alteraEquipeFiscalAux(ByVal arg0 As fiscalizacaoED)
            MyBase.Channel.alteraEquipeFiscalAux(New alteraEquipeFiscalAuxRequest(arg0))
        End Sub
        Public Sub cancelaFiscalizacaoCoordenador(ByVal arg0 As cancelamentoFiscalizacaoED)
            MyBase.Channel.cancelaFiscalizacaoCoordenador(New cancelaFiscalizacaoCoordenadorRequest(arg0))
        End Sub
        Public Sub cancelaFiscalizacaoFiscal(ByVal arg0 As cancelamentoFiscalizacaoED)
            MyBase.Channel.cancelaFiscalizacaoFiscal(New cancelaFiscalizacaoFiscalRequest(arg0))
        End Sub
        Public Function cargaOfflineCoordenador(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.cargaOfflineCoordenador(New cargaOfflineCoordenadorRequest(arg0)).[return]
        End Function
        Public Function cargaOfflineFiscal(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.cargaOfflineFiscal(New cargaOfflineFiscalRequest(arg0)).[return]
        End Function
        Public Function cargaOnline(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.cargaOnline(New cargaOnlineRequest(arg0)).[return]
        End Function
        Public Function consulta(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.consulta(New consultaRequest(arg0)).[return]
        End Function
        Public Function consultaDadosCredenciado(ByVal arg0 As fiscalizacaoED) As credenciadoED
            Return MyBase.Channel.consultaDadosCredenciado(New consultaDadosCredenciadoRequest(arg0)).[return]
        End Function
        Public Function consultaEstruturaFiscalizacao(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.consultaEstruturaFiscalizacao(New consultaEstruturaFiscalizacaoRequest(arg0)).[return]
        End Function
        Public Function consultaSimples(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.consultaSimples(New consultaSimplesRequest(arg0)).[return]
        End Function
        Public Function incluiFiscalizacaoCoordenador(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.incluiFiscalizacaoCoordenador(New incluiFiscalizacaoCoordenadorRequest(arg0)).[return]
        End Function
        Public Function incluiFiscalizacaoFiscal(ByVal arg0 As fiscalizacaoED) As fiscalizacaoED
            Return MyBase.Channel.incluiFiscalizacaoFiscal(New incluiFiscalizacaoFiscalRequest(arg0)).[return]
        End Function
        Public Function lista(ByVal arg0 As fiscalizacaoED, ByVal arg1 As propriedadesLista) As fiscalizacaoED()
            Return MyBase.Channel.lista(New listaRequest(arg0, arg1)).[return]
        End Function
        Public Function listaAvaliacoes(ByVal arg0 As fiscalizacaoED) As avaliacaoED()
            Return MyBase.Channel.listaAvaliacoes(New listaAvaliacoesRequest(arg0)).[return]
        End Function
        Public Function listaCredenciadoAFiscalizar(ByVal arg0 As credenciadoED, ByVal arg1 As fiscalizacaoED) As credenciadoED()
            Return MyBase.Channel.listaCredenciadoAFiscalizar(New listaCredenciadoAFiscalizarRequest(arg0, arg1)).[return]
        End Function
        Public Function listaProfissionalAFiscalizar(ByVal arg0 As credenciadoProfissionalED, ByVal arg1 As fiscalizacaoED) As credenciadoProfissionalED()
            Return MyBase.Channel.listaProfissionalAFiscalizar(New listaProfissionalAFiscalizarRequest(arg0, arg1)).[return]
        End Function
        Public Function pesquisaFiscalizacao(ByVal arg0 As fiscalizacaoED, ByVal arg1 As propriedadesLista) As fiscalizacaoED()
            Return MyBase.Channel.pesquisaFiscalizacao(New pesquisaFiscalizacaoRequest(arg0, arg1)).[return]
        End Function
        Public Function pesquisaFiscalizacaoComAviso(ByVal arg0 As fiscalizacaoED, ByVal arg1 As propriedadesLista) As fiscalizacaoED()
            Return MyBase.Channel.pesquisaFiscalizacaoComAviso(New pesquisaFiscalizacaoComAvisoRequest(arg0, arg1)).[return]
        End Function
        Public Function verificaComplementacao(ByVal arg0 As fiscalizacaoED) As String
            Return MyBase.Channel.verificaComplementacao(New verificaComplementacaoRequest(arg0)).[return]
        End Function
    End Class
End Namespace
