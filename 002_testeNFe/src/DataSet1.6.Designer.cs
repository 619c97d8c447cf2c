namespace testeNFe {
    public partial class DataSet1 : global::System.Data.DataSet {
        
        public partial class COML_NOTARow : global::System.Data.DataRow {
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOTE_RECIBO_DATANull() {
                this[this.tableCOML_NOTA.LOTE_RECIBO_DATAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOTE_NFE_AUTORIZADONull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_NFE_AUTORIZADOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOTE_NFE_AUTORIZADONull() {
                this[this.tableCOML_NOTA.LOTE_NFE_AUTORIZADOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPERC_SUFRAMANull() {
                return this.IsNull(this.tableCOML_NOTA.PERC_SUFRAMAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPERC_SUFRAMANull() {
                this[this.tableCOML_NOTA.PERC_SUFRAMAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCOMPLEMENTO_REF_SERIENull() {
                return this.IsNull(this.tableCOML_NOTA.COMPLEMENTO_REF_SERIEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCOMPLEMENTO_REF_SERIENull() {
                this[this.tableCOML_NOTA.COMPLEMENTO_REF_SERIEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsNFE_DENEGADANull() {
                return this.IsNull(this.tableCOML_NOTA.NFE_DENEGADAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetNFE_DENEGADANull() {
                this[this.tableCOML_NOTA.NFE_DENEGADAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsMOEDA_FINANCEIRONull() {
                return this.IsNull(this.tableCOML_NOTA.MOEDA_FINANCEIROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetMOEDA_FINANCEIRONull() {
                this[this.tableCOML_NOTA.MOEDA_FINANCEIROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsENVIO_EMAILNull() {
                return this.IsNull(this.tableCOML_NOTA.ENVIO_EMAILColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetENVIO_EMAILNull() {
                this[this.tableCOML_NOTA.ENVIO_EMAILColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public COML_NOTA_ITENSRow[] GetCOML_NOTA_ITENSRows() {
                if ((this.Table.ChildRelations["COML_NOTA_ITENS_NOTA_FK"] == null)) {
                    return new COML_NOTA_ITENSRow[0];
                }
                else {
                    return ((COML_NOTA_ITENSRow[])(base.GetChildRows(this.Table.ChildRelations["COML_NOTA_ITENS_NOTA_FK"])));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public SIST_CORRENTISTARow[] GetSIST_CORRENTISTARows() {
                if ((this.Table.ChildRelations["COML_NOTA_SIST_CORRENTISTA"] == null)) {
                    return new SIST_CORRENTISTARow[0];
                }
                else {
                    return ((SIST_CORRENTISTARow[])(base.GetChildRows(this.Table.ChildRelations["COML_NOTA_SIST_CORRENTISTA"])));
                }
            }
        }

        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SIST_EMPRESARow : global::System.Data.DataRow {
            private SIST_EMPRESADataTable tableSIST_EMPRESA;
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            internal SIST_EMPRESARow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableSIST_EMPRESA = ((SIST_EMPRESADataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal EMPRESA {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.EMPRESAColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.EMPRESAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal FILIAL {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.FILIALColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.FILIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string RAZAO_SOCIAL {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.RAZAO_SOCIALColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.RAZAO_SOCIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string FANTASIA {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.FANTASIAColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.FANTASIAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string CNPJ {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.CNPJColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.CNPJColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string INSC_ESTADUAL {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.INSC_ESTADUALColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.INSC_ESTADUALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.DateTime INICIO {
                get {
                    return ((global::System.DateTime)(this[this.tableSIST_EMPRESA.INICIOColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.INICIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string ENDERECO {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.ENDERECOColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.ENDERECOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string BAIRRO {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.BAIRROColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.BAIRROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal CIDADE {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.CIDADEColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.CIDADEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string FONE {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.FONEColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.FONEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string EMAIL {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.EMAILColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.EMAILColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string CEP {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.CEPColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.CEPColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string RAMO_ATIVIDADE {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.RAMO_ATIVIDADEColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.RAMO_ATIVIDADEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string REGISTRO_JUNTA_COMERCIAL {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.REGISTRO_JUNTA_COMERCIALColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.REGISTRO_JUNTA_COMERCIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.DateTime DATA_REGISTRO_JUNTA {
                get {
                    return ((global::System.DateTime)(this[this.tableSIST_EMPRESA.DATA_REGISTRO_JUNTAColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.DATA_REGISTRO_JUNTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string ATIVIDADE {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.ATIVIDADEColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.ATIVIDADEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string DOMINIO {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.DOMINIOColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.DOMINIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public byte[] LOGOTIPO {
                get {
                    try {
                        return ((byte[])(this[this.tableSIST_EMPRESA.LOGOTIPOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOGOTIPO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.LOGOTIPOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal CNAE {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.CNAEColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.CNAEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string CPF_RESPONSAVEL {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.CPF_RESPONSAVELColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CPF_RESPONSAVEL\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.CPF_RESPONSAVELColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal TIPO_INSCRICAO {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.TIPO_INSCRICAOColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.TIPO_INSCRICAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal NUMERO {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.NUMEROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NUMERO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NUMEROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal NATUREZA_JURIDICA {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.NATUREZA_JURIDICAColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.NATUREZA_JURIDICAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NOME_RESPONSAVEL {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.NOME_RESPONSAVELColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.NOME_RESPONSAVELColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal CODIGO_GPS {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.CODIGO_GPSColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.CODIGO_GPSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal INSC_MUNICIPAL {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.INSC_MUNICIPALColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.INSC_MUNICIPALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string CELULAR {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.CELULARColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CELULAR\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.CELULARColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.DateTime DATA_LIMITE {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSIST_EMPRESA.DATA_LIMITEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_LIMITE\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.DATA_LIMITEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.DateTime DATA_LIBERACAO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSIST_EMPRESA.DATA_LIBERACAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_LIBERACAO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.DATA_LIBERACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string SENHA_ACESSO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.SENHA_ACESSOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SENHA_ACESSO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.SENHA_ACESSOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal CODIGO_FPAS {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.CODIGO_FPASColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.CODIGO_FPASColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal CODIGO_OUTRAS_ENTIDADES {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.CODIGO_OUTRAS_ENTIDADESColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.CODIGO_OUTRAS_ENTIDADESColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal CODIGO_EAN {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.CODIGO_EANColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CODIGO_EAN\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.CODIGO_EANColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string CODIGO_ATIVIDADE_IBGE {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.CODIGO_ATIVIDADE_IBGEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CODIGO_ATIVIDADE_IBGE\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.CODIGO_ATIVIDADE_IBGEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string COMPLEMENTO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.COMPLEMENTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COMPLEMENTO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.COMPLEMENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public global::System.DateTime DATA_ATUALIZACAO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSIST_EMPRESA.DATA_ATUALIZACAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_ATUALIZACAO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.DATA_ATUALIZACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string OPTANTE_SIMPLES_FEDERAL {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.OPTANTE_SIMPLES_FEDERALColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.OPTANTE_SIMPLES_FEDERALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string OPTANTE_SIMPLES_ESTADUAL {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.OPTANTE_SIMPLES_ESTADUALColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.OPTANTE_SIMPLES_ESTADUALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal DDD_FONE {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.DDD_FONEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DDD_FONE\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.DDD_FONEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal DDD_CELULAR {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.DDD_CELULARColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DDD_CELULAR\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.DDD_CELULARColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal PORTE_EMPRESA {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.PORTE_EMPRESAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PORTE_EMPRESA\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.PORTE_EMPRESAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal DDD_FAX {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.DDD_FAXColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DDD_FAX\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.DDD_FAXColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string FAX {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.FAXColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FAX\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.FAXColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal PROG_ATIVIDADE {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.PROG_ATIVIDADEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PROG_ATIVIDADE\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.PROG_ATIVIDADEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string RESPONSAVEL_FINANCEIRO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.RESPONSAVEL_FINANCEIROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'RESPONSAVEL_FINANCEIRO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.RESPONSAVEL_FINANCEIROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string SIMPLES_NACIONAL_01 {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_01Column]));
                }
                set {
                    this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_01Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string SIMPLES_NACIONAL_02 {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_02Column]));
                }
                set {
                    this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_02Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string SIMPLES_NACIONAL_03 {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_03Column]));
                }
                set {
                    this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_03Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string SIMPLES_NACIONAL_04 {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_04Column]));
                }
                set {
                    this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_04Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string SIMPLES_NACIONAL_05 {
                get {
                    return ((string)(this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_05Column]));
                }
                set {
                    this[this.tableSIST_EMPRESA.SIMPLES_NACIONAL_05Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string ARQUIVO_LOGO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.ARQUIVO_LOGOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ARQUIVO_LOGO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.ARQUIVO_LOGOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal NFE_TIPO_AMBIENTE {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_EMPRESA.NFE_TIPO_AMBIENTEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_TIPO_AMBIENTE\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_TIPO_AMBIENTEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NFE_CERTIFICADO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.NFE_CERTIFICADOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_CERTIFICADO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_CERTIFICADOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NFE_SIGLA_WS {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.NFE_SIGLA_WSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_SIGLA_WS\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_SIGLA_WSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NFE_ESTADO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.NFE_ESTADOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_ESTADO\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_ESTADOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NFE_PROXY {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.NFE_PROXYColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_PROXY\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_PROXYColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NFE_USUARIO_PROXY {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.NFE_USUARIO_PROXYColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_USUARIO_PROXY\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_USUARIO_PROXYColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NFE_SENHA_PROXY {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.NFE_SENHA_PROXYColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_SENHA_PROXY\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_SENHA_PROXYColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string NFE_LICENCA_BIBLIOTECA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.NFE_LICENCA_BIBLIOTECAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_LICENCA_BIBLIOTECA\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_LICENCA_BIBLIOTECAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public decimal NFE_TIPO_LAYOUT {
                get {
                    return ((decimal)(this[this.tableSIST_EMPRESA.NFE_TIPO_LAYOUTColumn]));
                }
                set {
                    this[this.tableSIST_EMPRESA.NFE_TIPO_LAYOUTColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public string COD_ISSQN {
                get {
                    try {
                        return ((string)(this[this.tableSIST_EMPRESA.COD_ISSQNColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_ISSQN\' in table \'SIST_EMPRESA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_EMPRESA.COD_ISSQNColumn] = value;
                }
            }
        }
    }
}
