namespace testeNFe {
    public partial class DataSet1 : global::System.Data.DataSet {
        public partial class COML_NOTA_ITENSRow : global::System.Data.DataRow {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_OUTRAS_DESPESAS_ICMS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESAS_ICMSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_OUTRAS_DESPESAS_ICMS\' in table \'COML_NOTA_ITENS\' is DB" +
                                "Null.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESAS_ICMSColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_CONTABIL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_CONTABILColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_CONTABIL\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_CONTABILColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_INSS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_INSSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_INSS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_INSSColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_INSS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_INSSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_INSS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_INSSColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_IRPJ {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_IRPJColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_IRPJ\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_IRPJColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IRPJ {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_IRPJColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_IRPJ\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_IRPJColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_IRPJ {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_IRPJColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_IRPJ\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_IRPJColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_DESCONTO_ITEM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ITEMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_DESCONTO_ITEM\' in table \'COML_NOTA_ITENS\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ITEMColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_REDUCAO_BASE_ICMS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_REDUCAO_BASE_ICMSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_REDUCAO_BASE_ICMS\' in table \'COML_NOTA_ITENS\' is DBN" +
                                "ull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_REDUCAO_BASE_ICMSColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_DESCONTO_IPI {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_IPIColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_DESCONTO_IPI\' in table \'COML_NOTA_ITENS\' is DBNul" +
                                "l.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_IPIColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_MVA_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_MVA_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_MVA_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_MVA_STColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS_SN {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_ICMS_SNColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_ICMS_SN\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_ICMS_SNColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS_SN {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_ICMS_SNColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_ICMS_SN\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_ICMS_SNColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_SN {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_SNColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_SN\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_SNColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS_ST_CALC {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_ICMS_ST_CALCColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_ICMS_ST_CALC\' in table \'COML_NOTA_ITENS\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_ICMS_ST_CALCColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_ST_CALC {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_ST_CALCColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_ST_CALC\' in table \'COML_NOTA_ITENS\' is DBNul" +
                                "l.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_ST_CALCColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PROTOCOLO_ST {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.PROTOCOLO_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PROTOCOLO_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PROTOCOLO_STColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_MVA_ST_CALC {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_MVA_ST_CALCColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_MVA_ST_CALC\' in table \'COML_NOTA_ITENS\' is DBNull." +
                                "", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_MVA_ST_CALCColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ALIQUOTA_ST_CALC {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_ALIQUOTA_ST_CALCColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_ALIQUOTA_ST_CALC\' in table \'COML_NOTA_ITENS\' is DB" +
                                "Null.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_ALIQUOTA_ST_CALCColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_REDUCAO_MVA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_REDUCAO_MVAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_REDUCAO_MVA\' in table \'COML_NOTA_ITENS\' is DBNull" +
                                ".", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_REDUCAO_MVAColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_SUFRAMA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_SUFRAMAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_SUFRAMA\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_SUFRAMAColumn] = value;
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow COML_NOTARowParent {
                get {
                    return ((COML_NOTARow)(this.GetParentRow(this.Table.ParentRelations["COML_NOTA_ITENS_NOTA_FK"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["COML_NOTA_ITENS_NOTA_FK"]);
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_EMPRESARow SIST_EMPRESARowParent {
                get {
                    return ((SIST_EMPRESARow)(this.GetParentRow(this.Table.ParentRelations["COML_NOTA_ITE_FK1990449437150"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["COML_NOTA_ITE_FK1990449437150"]);
                }
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCLASSIF_FISCALNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.CLASSIF_FISCALColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCLASSIF_FISCALNull() {
                this[this.tableCOML_NOTA_ITENS.CLASSIF_FISCALColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsITEM_PEDIDONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.ITEM_PEDIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetITEM_PEDIDONull() {
                this[this.tableCOML_NOTA_ITENS.ITEM_PEDIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsTIPO_PRODUTONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.TIPO_PRODUTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetTIPO_PRODUTONull() {
                this[this.tableCOML_NOTA_ITENS.TIPO_PRODUTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPEDIDONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PEDIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPEDIDONull() {
                this[this.tableCOML_NOTA_ITENS.PEDIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSITUACAO_TRIBUTARIANull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.SITUACAO_TRIBUTARIAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSITUACAO_TRIBUTARIANull() {
                this[this.tableCOML_NOTA_ITENS.SITUACAO_TRIBUTARIAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPREV_ENTREGANull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PREV_ENTREGAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPREV_ENTREGANull() {
                this[this.tableCOML_NOTA_ITENS.PREV_ENTREGAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOMISSAONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.COMISSAOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOMISSAONull() {
                this[this.tableCOML_NOTA_ITENS.COMISSAOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_CUSTONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_CUSTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_CUSTONull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_CUSTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsQTDE_ROLONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.QTDE_ROLOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetQTDE_ROLONull() {
                this[this.tableCOML_NOTA_ITENS.QTDE_ROLOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsTUBETNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.TUBETColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetTUBETNull() {
                this[this.tableCOML_NOTA_ITENS.TUBETColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFILIAL_PEDIDONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.FILIAL_PEDIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFILIAL_PEDIDONull() {
                this[this.tableCOML_NOTA_ITENS.FILIAL_PEDIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_ORIGEMNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ORIGEMColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_ORIGEMNull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_ORIGEMColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_DESCONTONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_DESCONTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_DESCONTONull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPERC_DESCONTONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_DESCONTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPERC_DESCONTONull() {
                this[this.tableCOML_NOTA_ITENS.PERC_DESCONTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMARCANull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.MARCAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMARCANull() {
                this[this.tableCOML_NOTA_ITENS.MARCAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDESC_PERC_IPINull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.DESC_PERC_IPIColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDESC_PERC_IPINull() {
                this[this.tableCOML_NOTA_ITENS.DESC_PERC_IPIColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsLOGIN_DESCONTONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.LOGIN_DESCONTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetLOGIN_DESCONTONull() {
                this[this.tableCOML_NOTA_ITENS.LOGIN_DESCONTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCODIGO_NCMNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.CODIGO_NCMColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCODIGO_NCMNull() {
                this[this.tableCOML_NOTA_ITENS.CODIGO_NCMColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsREPLICAR_REGISTRONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.REPLICAR_REGISTROColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetREPLICAR_REGISTRONull() {
                this[this.tableCOML_NOTA_ITENS.REPLICAR_REGISTROColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_ICMS_IMPORTACAONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ICMS_IMPORTACAOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_ICMS_IMPORTACAONull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_IMPORTACAOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsORDEM_SERVICONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.ORDEM_SERVICOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetORDEM_SERVICONull() {
                this[this.tableCOML_NOTA_ITENS.ORDEM_SERVICOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsORCAMENTONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.ORCAMENTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetORCAMENTONull() {
                this[this.tableCOML_NOTA_ITENS.ORCAMENTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFILIAL_ORCAMENTONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.FILIAL_ORCAMENTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFILIAL_ORCAMENTONull() {
                this[this.tableCOML_NOTA_ITENS.FILIAL_ORCAMENTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_RETIDONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_RETIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_RETIDONull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_RETIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_FRETENull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_FRETEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_FRETENull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_FRETEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_SEGURONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_SEGUROColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_SEGURONull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_SEGUROColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsUF_TRIBUTACAONull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.UF_TRIBUTACAOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetUF_TRIBUTACAONull() {
                this[this.tableCOML_NOTA_ITENS.UF_TRIBUTACAOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsQTDE_TRIBUTADANull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.QTDE_TRIBUTADAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetQTDE_TRIBUTADANull() {
                this[this.tableCOML_NOTA_ITENS.QTDE_TRIBUTADAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBASE_ICMSNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_ICMSColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBASE_ICMSNull() {
                this[this.tableCOML_NOTA_ITENS.BASE_ICMSColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBASE_IPINull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_IPIColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBASE_IPINull() {
                this[this.tableCOML_NOTA_ITENS.BASE_IPIColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOD_ST_IPINull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.COD_ST_IPIColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOD_ST_IPINull() {
                this[this.tableCOML_NOTA_ITENS.COD_ST_IPIColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOD_ST_PISNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.COD_ST_PISColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOD_ST_PISNull() {
                this[this.tableCOML_NOTA_ITENS.COD_ST_PISColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOD_ST_COFINSNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.COD_ST_COFINSColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOD_ST_COFINSNull() {
                this[this.tableCOML_NOTA_ITENS.COD_ST_COFINSColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBASE_PISNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_PISColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBASE_PISNull() {
                this[this.tableCOML_NOTA_ITENS.BASE_PISColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPERC_PISNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_PISColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPERC_PISNull() {
                this[this.tableCOML_NOTA_ITENS.PERC_PISColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_PISNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_PISColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_PISNull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_PISColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBASE_PIS_STNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_PIS_STColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBASE_PIS_STNull() {
                this[this.tableCOML_NOTA_ITENS.BASE_PIS_STColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPERC_PIS_STNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_PIS_STColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPERC_PIS_STNull() {
                this[this.tableCOML_NOTA_ITENS.PERC_PIS_STColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_PIS_STNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_PIS_STColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_PIS_STNull() {
                this[this.tableCOML_NOTA_ITENS.VALOR_PIS_STColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBASE_COFINSNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_COFINSColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBASE_COFINSNull() {
                this[this.tableCOML_NOTA_ITENS.BASE_COFINSColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPERC_COFINSNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_COFINSColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPERC_COFINSNull() {
                this[this.tableCOML_NOTA_ITENS.PERC_COFINSColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_COFINSNull() {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_COFINSColumn);
            }
        }
    }
}
