namespace ExportaBanco
{
    partial class FormExporta
    {
        /// <summary>
        /// Variável de designer necessária.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Limpar os recursos que estão sendo usados.
        /// </summary>
        /// <param name="disposing">true se for necessário descartar os recursos gerenciados; caso contrário, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Código gerado pelo Windows Form Designer

        /// <summary>
        /// Método necessário para suporte ao Designer - não modifique 
        /// o conteúdo deste método com o editor de código.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormExporta));
            this.LblPathOracle = new System.Windows.Forms.Label();
            this.TxtPastaOracle = new System.Windows.Forms.TextBox();
            this.TxtSenha = new System.Windows.Forms.TextBox();
            this.LblSenhaSystem = new System.Windows.Forms.Label();
            this.LblSessaoNotebook = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.BtPastaOracle = new System.Windows.Forms.Button();
            this.CbSessaoLocal = new System.Windows.Forms.ComboBox();
            this.CbSessaoServidor = new System.Windows.Forms.ComboBox();
            this.BtProcessa = new System.Windows.Forms.Button();
            this.FolderDialogo = new System.Windows.Forms.FolderBrowserDialog();
            this.LblCopiarObjetosOracle = new System.Windows.Forms.Label();
            this.ChkCopiaObjetos = new System.Windows.Forms.CheckBox();
            this.LblMensagem = new System.Windows.Forms.Label();
            this.SuperDicas = new C1.Win.C1SuperTooltip.C1SuperTooltip(this.components);
            this.SuspendLayout();
            // 
            // LblPathOracle
            // 
            this.LblPathOracle.AutoSize = true;
            this.LblPathOracle.Location = new System.Drawing.Point(12, 30);
            this.LblPathOracle.Name = "LblPathOracle";
            this.LblPathOracle.Size = new System.Drawing.Size(196, 13);
            this.LblPathOracle.TabIndex = 0;
            this.LblPathOracle.Text = "Pasta dos executáveis do banco Oracle";
            // 
            // TxtPastaOracle
            // 
            this.TxtPastaOracle.Location = new System.Drawing.Point(214, 27);
            this.TxtPastaOracle.Name = "TxtPastaOracle";
            this.TxtPastaOracle.Size = new System.Drawing.Size(288, 20);
            this.TxtPastaOracle.TabIndex = 1;
            this.SuperDicas.SetToolTip(this.TxtPastaOracle, resources.GetString("TxtPastaOracle.ToolTip"));
            // 
            // TxtSenha
            // 
            this.TxtSenha.Location = new System.Drawing.Point(214, 49);
            this.TxtSenha.Name = "TxtSenha";
            this.TxtSenha.PasswordChar = '*';
            this.TxtSenha.Size = new System.Drawing.Size(187, 20);
            this.TxtSenha.TabIndex = 3;
            this.SuperDicas.SetToolTip(this.TxtSenha, resources.GetString("TxtSenha.ToolTip"));
            // 
            // LblSenhaSystem
            // 
            this.LblSenhaSystem.AutoSize = true;
            this.LblSenhaSystem.Location = new System.Drawing.Point(12, 52);
            this.LblSenhaSystem.Name = "LblSenhaSystem";
            this.LblSenhaSystem.Size = new System.Drawing.Size(125, 13);
            this.LblSenhaSystem.TabIndex = 2;
            this.LblSenhaSystem.Text = "Senha do usuário system";
            // 
            // LblSessaoNotebook
            // 
            this.LblSessaoNotebook.AutoSize = true;
            this.LblSessaoNotebook.Location = new System.Drawing.Point(12, 75);
            this.LblSessaoNotebook.Name = "LblSessaoNotebook";
            this.LblSessaoNotebook.Size = new System.Drawing.Size(105, 13);
            this.LblSessaoNotebook.TabIndex = 4;
            this.LblSessaoNotebook.Text = "Sessão do notebook";
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Location = new System.Drawing.Point(12, 98);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(145, 13);
            this.label3.TabIndex = 6;
            this.label3.Text = "Sessão do banco do servidor";
            // 
            // BtPastaOracle
            // 
            this.BtPastaOracle.Location = new System.Drawing.Point(503, 25);
            this.BtPastaOracle.Name = "BtPastaOracle";
            this.BtPastaOracle.Size = new System.Drawing.Size(31, 23);
            this.BtPastaOracle.TabIndex = 8;
            this.BtPastaOracle.Text = "...";
            this.SuperDicas.SetToolTip(this.BtPastaOracle, resources.GetString("BtPastaOracle.ToolTip"));
            this.BtPastaOracle.UseVisualStyleBackColor = true;
            this.BtPastaOracle.Click += new System.EventHandler(this.BtPastaOracle_Click);
            // 
            // CbSessaoLocal
            // 
            this.CbSessaoLocal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.CbSessaoLocal.ForeColor = System.Drawing.Color.SteelBlue;
            this.CbSessaoLocal.FormattingEnabled = true;
            this.CbSessaoLocal.Location = new System.Drawing.Point(214, 71);
            this.CbSessaoLocal.Name = "CbSessaoLocal";
            this.CbSessaoLocal.Size = new System.Drawing.Size(288, 21);
            this.CbSessaoLocal.TabIndex = 25;
            this.SuperDicas.SetToolTip(this.CbSessaoLocal, resources.GetString("CbSessaoLocal.ToolTip"));
            // 
            // CbSessaoServidor
            // 
            this.CbSessaoServidor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.CbSessaoServidor.ForeColor = System.Drawing.Color.SteelBlue;
            this.CbSessaoServidor.FormattingEnabled = true;
            this.CbSessaoServidor.Location = new System.Drawing.Point(214, 95);
            this.CbSessaoServidor.Name = "CbSessaoServidor";
            this.CbSessaoServidor.Size = new System.Drawing.Size(288, 21);
            this.CbSessaoServidor.TabIndex = 26;
            this.SuperDicas.SetToolTip(this.CbSessaoServidor, resources.GetString("CbSessaoServidor.ToolTip"));
            // 
            // BtProcessa
            // 
            this.BtProcessa.Location = new System.Drawing.Point(214, 141);
            this.BtProcessa.Name = "BtProcessa";
            this.BtProcessa.Size = new System.Drawing.Size(91, 23);
            this.BtProcessa.TabIndex = 27;
            this.BtProcessa.Text = "Processar";
            this.BtProcessa.UseVisualStyleBackColor = true;
            this.BtProcessa.Click += new System.EventHandler(this.BtProcessa_Click);
            // 
            // FolderDialogo
            // 
            this.FolderDialogo.RootFolder = System.Environment.SpecialFolder.MyComputer;
            // 
            // LblCopiarObjetosOracle
            // 
            this.LblCopiarObjetosOracle.AutoSize = true;
            this.LblCopiarObjetosOracle.Location = new System.Drawing.Point(12, 121);
            this.LblCopiarObjetosOracle.Name = "LblCopiarObjetosOracle";
            this.LblCopiarObjetosOracle.Size = new System.Drawing.Size(166, 13);
            this.LblCopiarObjetosOracle.TabIndex = 28;
            this.LblCopiarObjetosOracle.Text = "Copiar os objetos dos programas?";
            // 
            // ChkCopiaObjetos
            // 
            this.ChkCopiaObjetos.AutoSize = true;
            this.ChkCopiaObjetos.Checked = true;
            this.ChkCopiaObjetos.CheckState = System.Windows.Forms.CheckState.Checked;
            this.ChkCopiaObjetos.Location = new System.Drawing.Point(214, 121);
            this.ChkCopiaObjetos.Name = "ChkCopiaObjetos";
            this.ChkCopiaObjetos.Size = new System.Drawing.Size(15, 14);
            this.ChkCopiaObjetos.TabIndex = 29;
            this.SuperDicas.SetToolTip(this.ChkCopiaObjetos, resources.GetString("ChkCopiaObjetos.ToolTip"));
            this.ChkCopiaObjetos.UseVisualStyleBackColor = true;
            // 
            // LblMensagem
            // 
            this.LblMensagem.AutoSize = true;
            this.LblMensagem.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.LblMensagem.Location = new System.Drawing.Point(0, 192);
            this.LblMensagem.Name = "LblMensagem";
            this.LblMensagem.Size = new System.Drawing.Size(0, 13);
            this.LblMensagem.TabIndex = 30;
            // 
            // SuperDicas
            // 
            this.SuperDicas.BackColor = System.Drawing.Color.Moccasin;
            this.SuperDicas.Font = new System.Drawing.Font("Tahoma", 8F);
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(547, 205);
            this.Controls.Add(this.LblMensagem);
            this.Controls.Add(this.ChkCopiaObjetos);
            this.Controls.Add(this.LblCopiarObjetosOracle);
            this.Controls.Add(this.BtProcessa);
            this.Controls.Add(this.CbSessaoServidor);
            this.Controls.Add(this.CbSessaoLocal);
            this.Controls.Add(this.BtPastaOracle);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.LblSessaoNotebook);
            this.Controls.Add(this.TxtSenha);
            this.Controls.Add(this.LblSenhaSystem);
            this.Controls.Add(this.TxtPastaOracle);
            this.Controls.Add(this.LblPathOracle);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Name = "FormExporta";
            this.Text = "Exportação do banco de dados";
            this.Load += new System.EventHandler(this.FormExporta_Load);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.FormExporta_FormClosing);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label LblPathOracle;
        private System.Windows.Forms.TextBox TxtPastaOracle;
        private System.Windows.Forms.TextBox TxtSenha;
        private System.Windows.Forms.Label LblSenhaSystem;
        private System.Windows.Forms.Label LblSessaoNotebook;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Button BtPastaOracle;
        public System.Windows.Forms.ComboBox CbSessaoLocal;
        public System.Windows.Forms.ComboBox CbSessaoServidor;
        private System.Windows.Forms.Button BtProcessa;
        private System.Windows.Forms.FolderBrowserDialog FolderDialogo;
        private System.Windows.Forms.Label LblCopiarObjetosOracle;
        private System.Windows.Forms.CheckBox ChkCopiaObjetos;
        private System.Windows.Forms.Label LblMensagem;
        private C1.Win.C1SuperTooltip.C1SuperTooltip SuperDicas;
    }
}
