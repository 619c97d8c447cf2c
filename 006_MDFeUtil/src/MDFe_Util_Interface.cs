/*
 * Declares the contract that COM clients use to drive the MDFe_Util component, with each member
 * bound to a fixed dispatch number. It covers utility calls for signing, validating, indenting and
 * Base64 work, a key builder, and many builder members. The builders each return a string, and
 * those strings line up with parameters ending in _Grupo on larger builders, so a caller nests
 * them. For example, condutor feeds veicPrincipal, veicPrincipal feeds rodo, and rodo joins ide,
 * emit, infDoc and tot in MDFe. That result then goes to geraLoteMDFe or the web-service calls.
 * Many members also report status through out parameters such as cResultado and msgResultado.
 */
using System;
using System.Runtime.InteropServices;
	namespace MDFe_Util
	{
	/// <summary>
	/// The Guid is the identity COM clients bind to, so changing it breaks callers that already
	/// hold this interface's identity.
	/// </summary>
	[Guid("89a35a2c-4981-4571-bd5f-2bdeb4b5e156")]
	public interface MDFe_Util_Interface
	{
        /// <summary>
        /// Every result comes back through out parameters as well as the return string, which suits
        /// COM callers that read values after one call.
        /// </summary>
        [DispId(1)]
        string Versao(out string DLL_nome, out string DLL_versao, out string DLL_data, out string DLL_dataValidade, out string URL_versao, out string URL_data);

        /// <summary>
        /// Dispatch numbers are grouped by purpose: low numbers for utilities and web-service
        /// calls, 200s for the key, 300s and 600s for builders, 400 for the lot. Each number must
        /// stay unique and unchanged, because late-bound callers invoke members by these numbers.
        /// </summary>
        [DispId(101)]
        string Assinar(string XMLString, string tagAssinatura, string Atributo, string NomeCertificado, out int cResultado, out string msgResultado);
        [DispId(103)]
        int ValidaXML(string XML, string XSD, out string msgResultado, out int qtdeErros, out string erroXML);
        /// <summary>
        /// Nome is passed by ref, so the implementation can read the caller's value and may
        /// overwrite it on return, unlike the pure out parameters beside it.
        /// </summary>
        [DispId(104)]
        int PegaDadosCertificado(ref string Nome, out string MsgResultado, out string Titular, out string CNPJ, out string NroSerie, out string Emissor, out string InicioValidade, out string FimValidade);
        [DispId(105)]
        string IdentaXML(string txtXML, out int cResultado, out string msgResultado);
        [DispId(106)]
        string EliminaIdentacaoXML(string txtXML, out int cResultado, out string msgResultado);
        [DispId(107)]
        string ConverteArquivoBase64(string NomeArquivo, out int cResultado, out string msgResultado);
        [DispId(108)]
        string LeArquivoANSI(string nomeArquivo, out int cResultado, out string msgResultado);
        [DispId(109)]
        string encodeBase64(string txtANSI, out int cResultado, out string msgResultado);
        [DispId(110)]
        string decodeBase64(string txtBase64, out int cResultado, out string msgResultado);


        /// <summary>
        /// Every key part is taken as a string, and the results come back separately as cDF, cDV
        /// and the full chave. msgResultado carries any message alongside the integer return.
        /// </summary>
        [DispId(201)]
        int CriaChaveDFe(string cUF, string Ano, string Mes, string CNPJ, string modelo, string serie, string numero, string tpEmis, string codigoSeguranca, out string msgResultado, out string cDF, out string cDV, out string chave);


        /// <summary>
        /// ide takes its nested groups as already-built strings, such as the output of
        /// infMunCarrega and infPercurso, rather than as structured objects. Numeric fields are
        /// ints and the emission time is a DateTime.
        /// </summary>
        [DispId(300)]
        string ide(int _cUF, int _tpAmb, int _tpEmit, int _mod, int _serie, int _nMDF, int _cMDF, int _cDV, int _modal, System.DateTime _dhEmi, int _tpEmis, string _procEmi, string _verProc, string _UFIni, string _UFFim, string _infMunCarrega_Grupo, string _infPercurso_Grupo_Opc);
        [DispId(301)]
        string infMunCarrega(string _cMunCarrega, string _xMunCarrega);
        [DispId(302)]
        string infPercurso(string _UFPer);
        [DispId(303)]
        string emit(string _CNPJ, string _IE, string _xNome, string _xFant_Opc, string _xLgr, string _nro, string _xCpl_Opc, string _xBairro, string _cMun, string _xMun, string _CEP_Opc, string _UF, string _fone_Opc, string _email_Opc);
        [DispId(304)]
        string valePed(string _CNPJForn, string _nCompra, string _CNPJPg_Opc);
        [DispId(305)]
        string prop(string _RNTRC);
        [DispId(306)]
        string veicReboque(string _cInt_Opc, string _placa, string _tara, string _capKG, string _capM3_Opc, string _prop_Grupo_Opc);
        [DispId(307)]
        string veicPrincipal(string _cInt_Opc, string _placa, string _tara, string _capKG_Opc, string _capM3_Opc, string _prop_Grupo_Opc, string _condutor_Grupo);
        [DispId(308)]
        string condutor(string _xNome, string _CPF);
        [DispId(309)]
        string rodo(string _versaoModal, string _RNTRC_Opc, string _CIOT_Opc, string _veicPrincipal_Grupo, string _veicReboque_Grupo_Opc, string valePed_Grupo_Opc);
        [DispId(310)]
        string infNF(string _CNPJ, string _UF, string _nNF, string _serie, System.DateTime _dEmi, double _vNF, string _PIN_Opc);
        [DispId(311)]
        string infNFe(string _chNFe, string _SegCodBarra_Opc);
        [DispId(312)]
        string infCT(string _nCT, string _serie, string _subser_Opc, System.DateTime _dEmi, double _vCarga);
        [DispId(313)]
        string infCTe(string _chCTe, string _SegCodBarra_Opc);
        [DispId(315)]
        string infDoc(string _cMunDescarga, string _xMunDescarga, string _infCTe_Grupo_Opc, string _infCT_Grupo_Opc, string _infNFe_Grupo_Opc, string _infNF_Grupo_Opc);
        [DispId(316)]
        string tot(int _qCTe, int _qCT, int _qNFe, int _qNF, double _vCarga, string _cUnid, double _qCarga);
        [DispId(317)]
        string lacres(string _nLacre);
        [DispId(318)]
        string infAdic(string _infAdFisco_Opc, string _infCpl_Opc);
        /// <summary>
        /// MDFe is the top of the builder chain: its _Grupo parameters receive the strings built by
        /// ide, emit, a modal builder such as rodo, aereo, ferrov or aquav, infDoc, tot, lacres and
        /// infAdic.
        /// </summary>
        [DispId(319)]
        string MDFe(string _versao, string _Id, string _ide_Grupo, string _emit_Grupo, string _infModal_Grupo, string _infDoc_Grupo, string _tot_Grupo, string _lacres_Grupo_Opc, string _infAdic_Grupo_Opc);
        [DispId(320)]
        string aereo(string _versaoModal, string _nac, string _matr, string _nVoo, string _cAerEmb, string _cAerDes, System.DateTime _dVoo);
        [DispId(321)]
        string vag(string _serie, string _nVag, string _nSeq_Opc, string _TU);
        [DispId(322)]
        string ferrov(string _versaoModal, string _xPref, System.DateTime _dhTrem_Opc, string _xOri, string _xDest, string _qVag, string _vag_Grupo_Opc);
        [DispId(323)]
        string infTermCarreg(string _cTermCarreg);
        [DispId(324)]
        string infTermDescarreg(string _cTermDescarreg);
        [DispId(325)]
        string infEmbComb(string _cEmbComb);
        [DispId(326)]
        string aquav(string _versaoModal, string _CNPJAgeNav, string _tpEmb, string _cEmbar, string _nViag, string _cPrtEmb, string _cPrtDest, string _infTermCarreg_Grupo_Opc, string _infTermDescarreg_Grupo_Opc, string _infEmbCom_Grupo_Opc);

        /// <summary>
        /// Takes the assembled MDFe string plus a certificate name and returns the lot. It also
        /// hands back the signed document separately in _MDFeAssinado, alongside status in _cStat
        /// and _msgResultado.
        /// </summary>
        [DispId(400)]
        string geraLoteMDFe(string _versao, string _idLote, string _MDFe, string _NomeCertificado, out int _cStat, out string _msgResultado, out string _MDFeAssinado);

        /// <summary>
        /// The web-service members share a tail of proxy, usuario and senha inputs, and most pair
        /// msgDados with msgRetWS as out parameters.
        /// </summary>
        [DispId(10)]
        int ConsultaWS(string siglaWS, string siglaUF, int tipoAmbiente, String nomeCertificado, string versao, out string msgDados, out string msgRetWS, out string msgResultado, out string tMed, out string dhRetorno, out string xObs, string proxy, string usuario, string senha);
        [DispId(11)]
        int ConsultaMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out string msgResultado, string chaveMDFe, string proxy, string usuario, string senha);
        /// <summary>
        /// The nRec returned here lines up with the nroRecibo input of BuscaMDFe, which also
        /// expects the signed document, so sending comes before fetching.
        /// </summary>
        [DispId(12)]
        string EnviaMDFe(string siglaWS, String nomeCertificado, string versao, string MDFe, out string msgDados, out string msgRetWS, out int cStat, out string msgResultado, out string nRec, out string dhRecbto, out string tMed, string proxy, string usuario, string senha, string licenca);
        [DispId(13)]
        string BuscaMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, string nroRecibo, string MDFeAssinado, out string msgDados, out string msgRetWS, out int cStat, out string msgResultado, out string protocolo, out string nroProtocolo, out string dhProtocolo, string proxy, string usuario, string senha);
		[DispId(14)]
		string CancelaMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out int resultado, out string msgResultado, string chaveMDFe, string nProtocolo, string justificativa, string dhEvento, out string nProtocoloCanc, out string dProtocoloCanc, string proxy, string usuario, string senha, string licenca);
		[DispId(15)]
		string EncerraMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out int resultado, out string msgResultado, string chaveMDFe, string nProtocolo, string dtEnc, string cUFEnc, string cMunEnc, string dhEvento, out string nProtocoloEnc, out string dProtocoloEnc, string proxy, string usuario, string senha, string licenca);
		[DispId(506)]
        string DownloadNFWeb(string nomeCertificado, string chaveNFe, string CNPJ, out int resultado, out string msgResultado, string licenca);
		/// <summary>
		/// These 600-range builders add transport and cargo unit groups. Their results feed the
		/// _infUnidTransp_Opc parameter of the Novo document builders, while the older 310–313
		/// builders keep their signatures.
		/// </summary>
		[DispId(601)]
		string infUnidTransp(string _tpUnidTransp, string _idUnidTransp, string _lacUnidTransp_Opc, string _infUnidCarga_Opc, string _qtdRat_Opc);
		[DispId(602)]
		string lacUnidTransp(string _nLacre);
		[DispId(603)]
		string infUnidCarga(string _tpUnidCarga, string _idUnidCarga, string _lacUnidCarga_Opc, string _qtdRat_Opc);
		[DispId(604)]
		string lacUnidCarga(string _nLacre);
		[DispId(605)]
		string infNFNovo(string _CNPJ, string _UF, string _nNF, string _serie, DateTime _dEmi, double _vNF, string _PIN_Opc, string _infUnidTransp_Opc);
		[DispId(606)]
		string infNFeNovo(string _chNFe, string _SegCodBarra_Opc, string _infUnidTransp_Opc);
		[DispId(607)]
		string infCTNovo(string _nCT, string _serie, string _subser_Opc, DateTime _dEmi, double _vCarga, string _infUnidTransp_Opc);
		[DispId(608)]
		string infCTeNovo(string _chCTe, string _SegCodBarra_Opc, string _infUnidTransp_Opc);
        /// <summary>
        /// The _v10a variants sit beside prop, veicReboque and veicPrincipal with extra parameters
        /// and new dispatch numbers. Altering the older signatures instead would break callers
        /// bound to them.
        /// </summary>
        [DispId(609)]
        string prop_v10a(string _CPF, string _CNPJ, string _RNTRC, string _xNome, string _IE_Opc, string _UF_Opc, int _tpProp);
        [DispId(610)]
        string veicReboque_v10a(string _cInt_Opc, string _placa, string _tara, string _capKG, string _capM3_Opc, string _prop_Grupo_Opc, string tpCar, string UF);
        [DispId(611)]
        string veicPrincipal_v10a(string _cInt_Opc, string _placa, string _tara, string _capKG_Opc, string _capM3_Opc, string _prop_Grupo_Opc, string _condutor_Grupo, string tpRod, string tpCar, string UF);
        /// <summary>
        /// nSeq is an int while the other event inputs are strings; the protocol number and date
        /// return through nProtocoloInc and dProtocoloInc.
        /// </summary>
        [DispId(612)]
        string IncCondutorMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out int resultado, out string msgResultado, string chaveMDFe, string CPF, string xNome, string dhEvento, int nSeq, out string nProtocoloInc, out string dProtocoloInc, string proxy, string usuario, string senha, string licenca);
    }
}
