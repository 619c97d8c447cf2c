/*
 * Configures the product form's remaining panels, navigators, search filters and event handlers,
 * then ends component initialization and resumes layout.
 */
namespace DorriRia {
    
    
    public partial class FormProduto : System.Windows.Forms.Form {
        
        private void InitializeComponentPart5() {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormProduto));
            this.NavEngeProdutoCertificado.ApplyImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoCertificado.ApplyImage")));
            this.NavEngeProdutoCertificado.ApplyToolTip = "Aplicar alterações";
            this.NavEngeProdutoCertificado.Break = C1.Win.C1InputPanel.BreakType.None;
            this.NavEngeProdutoCertificado.CancelImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoCertificado.CancelImage")));
            this.NavEngeProdutoCertificado.CancelToolTip = "Cancelar alterações";
            this.NavEngeProdutoCertificado.CountLabelFormat = "de {0}";
            this.NavEngeProdutoCertificado.DeleteImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoCertificado.DeleteImage")));
            this.NavEngeProdutoCertificado.DeleteToolTip = "Desvincular o fornecedor";
            this.NavEngeProdutoCertificado.Height = 26;
            this.NavEngeProdutoCertificado.MoveFirstImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoCertificado.MoveFirstImage")));
            this.NavEngeProdutoCertificado.MoveFirstToolTip = "Primeiro";
            this.NavEngeProdutoCertificado.MoveLastImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoCertificado.MoveLastImage")));
            this.NavEngeProdutoCertificado.MoveLastToolTip = "Último";
            this.NavEngeProdutoCertificado.MoveNextImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoCertificado.MoveNextImage")));
            this.NavEngeProdutoCertificado.MoveNextToolTip = "Próximo";
            this.NavEngeProdutoCertificado.MovePreviousImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoCertificado.MovePreviousImage")));
            this.NavEngeProdutoCertificado.MovePreviousToolTip = "Anterior";
            this.NavEngeProdutoCertificado.Name = "NavEngeProdutoCertificado";
            this.NavEngeProdutoCertificado.NavigatorItems = ((C1.Win.C1InputPanel.InputNavigatorItems)((((C1.Win.C1InputPanel.InputNavigatorItems.Delete | C1.Win.C1InputPanel.InputNavigatorItems.Count) 
                        | C1.Win.C1InputPanel.InputNavigatorItems.Position) 
                        | C1.Win.C1InputPanel.InputNavigatorItems.MoveButtons)));
            this.NavEngeProdutoCertificado.Padding = new System.Windows.Forms.Padding(0, 5, 0, 0);
            this.painelSimilar1.BackColor = System.Drawing.Color.White;
            this.painelSimilar1.Controls.Add(this.painelSimilar);
            this.painelSimilar1.Controls.Add(this.c1PainelSimilar);
            this.painelSimilar1.Location = new System.Drawing.Point(1, 24);
            this.painelSimilar1.Name = "painelSimilar1";
            this.painelSimilar1.Size = new System.Drawing.Size(1399, 335);
            this.painelSimilar1.TabIndex = 10;
            this.painelSimilar1.Text = "Similares";
            // 
            // painelSimilar
            // 
            this.painelSimilar.Dock = System.Windows.Forms.DockStyle.Fill;
            this.painelSimilar.Location = new System.Drawing.Point(0, 33);
            this.painelSimilar.Name = "painelSimilar";
            this.painelSimilar.Size = new System.Drawing.Size(1399, 302);
            this.painelSimilar.TabIndex = 127;
            // 
            // c1PainelSimilar
            // 
            this.c1PainelSimilar.Dock = System.Windows.Forms.DockStyle.Top;
            this.c1PainelSimilar.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.c1PainelSimilar.Items.Add(this.NavEngeProdutoSimilar);
            this.c1PainelSimilar.Location = new System.Drawing.Point(0, 0);
            this.c1PainelSimilar.Name = "c1PainelSimilar";
            this.c1PainelSimilar.Size = new System.Drawing.Size(1399, 33);
            this.c1PainelSimilar.TabIndex = 126;
            this.c1PainelSimilar.VisualStyle = C1.Win.C1InputPanel.VisualStyle.Office2007Blue;
            // 
            // NavEngeProdutoSimilar
            // 
            this.NavEngeProdutoSimilar.AddNewImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.AddNewImage")));
            this.NavEngeProdutoSimilar.AddNewToolTip = "Novo";
            this.NavEngeProdutoSimilar.ApplyImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.ApplyImage")));
            this.NavEngeProdutoSimilar.ApplyToolTip = "Aplicar alterações";
            this.NavEngeProdutoSimilar.Break = C1.Win.C1InputPanel.BreakType.None;
            this.NavEngeProdutoSimilar.CancelImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.CancelImage")));
            this.NavEngeProdutoSimilar.CancelToolTip = "Cancelar alterações";
            this.NavEngeProdutoSimilar.CountLabelFormat = "de {0}";
            this.NavEngeProdutoSimilar.DeleteImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.DeleteImage")));
            this.NavEngeProdutoSimilar.DeleteToolTip = "Desvincular o fornecedor";
            this.NavEngeProdutoSimilar.Height = 26;
            this.NavEngeProdutoSimilar.MoveFirstImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.MoveFirstImage")));
            this.NavEngeProdutoSimilar.MoveFirstToolTip = "Primeiro";
            this.NavEngeProdutoSimilar.MoveLastImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.MoveLastImage")));
            this.NavEngeProdutoSimilar.MoveLastToolTip = "Último";
            this.NavEngeProdutoSimilar.MoveNextImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.MoveNextImage")));
            this.NavEngeProdutoSimilar.MoveNextToolTip = "Próximo";
            this.NavEngeProdutoSimilar.MovePreviousImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoSimilar.MovePreviousImage")));
            this.NavEngeProdutoSimilar.MovePreviousToolTip = "Anterior";
            this.NavEngeProdutoSimilar.Name = "NavEngeProdutoSimilar";
            this.NavEngeProdutoSimilar.NavigatorItems = ((C1.Win.C1InputPanel.InputNavigatorItems)((((C1.Win.C1InputPanel.InputNavigatorItems.Delete | C1.Win.C1InputPanel.InputNavigatorItems.Count) 
                        | C1.Win.C1InputPanel.InputNavigatorItems.Position) 
                        | C1.Win.C1InputPanel.InputNavigatorItems.MoveButtons)));
            this.NavEngeProdutoSimilar.Padding = new System.Windows.Forms.Padding(0, 5, 0, 0);
            this.painelAgregados1.Controls.Add(this.label5);
            this.painelAgregados1.Controls.Add(this.painelAgregados);
            this.painelAgregados1.Controls.Add(this.c1PainelAgregados);
            this.painelAgregados1.Location = new System.Drawing.Point(1, 24);
            this.painelAgregados1.Name = "painelAgregados1";
            this.painelAgregados1.Size = new System.Drawing.Size(1399, 335);
            this.painelAgregados1.TabIndex = 11;
            this.painelAgregados1.Text = "Agregados";
            // 
            // label5
            // 
            this.label5.AutoSize = true;
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Location = new System.Drawing.Point(230, 17);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(539, 13);
            this.label5.TabIndex = 129;
            this.label5.Text = "* Para alterar um item abaixo primeiro exclua e depois insira o novo, novos itens " +
                "podem ser inseridos normalmente";
            // 
            // painelAgregados
            // 
            this.painelAgregados.Dock = System.Windows.Forms.DockStyle.Fill;
            this.painelAgregados.Location = new System.Drawing.Point(0, 33);
            this.painelAgregados.Name = "painelAgregados";
            this.painelAgregados.Size = new System.Drawing.Size(1399, 302);
            this.painelAgregados.TabIndex = 128;
            // 
            // c1PainelAgregados
            // 
            this.c1PainelAgregados.Dock = System.Windows.Forms.DockStyle.Top;
            this.c1PainelAgregados.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.c1PainelAgregados.Items.Add(this.NavEngeProdutoAgregado);
            this.c1PainelAgregados.Location = new System.Drawing.Point(0, 0);
            this.c1PainelAgregados.Name = "c1PainelAgregados";
            this.c1PainelAgregados.Size = new System.Drawing.Size(1399, 33);
            this.c1PainelAgregados.TabIndex = 127;
            this.c1PainelAgregados.VisualStyle = C1.Win.C1InputPanel.VisualStyle.Office2007Blue;
            // 
            // NavEngeProdutoAgregado
            // 
            this.NavEngeProdutoAgregado.AddNewImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.AddNewImage")));
            this.NavEngeProdutoAgregado.AddNewToolTip = "Novo";
            this.NavEngeProdutoAgregado.ApplyImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.ApplyImage")));
            this.NavEngeProdutoAgregado.ApplyToolTip = "Aplicar alterações";
            this.NavEngeProdutoAgregado.Break = C1.Win.C1InputPanel.BreakType.None;
            this.NavEngeProdutoAgregado.CancelImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.CancelImage")));
            this.NavEngeProdutoAgregado.CancelToolTip = "Cancelar alterações";
            this.NavEngeProdutoAgregado.CountLabelFormat = "de {0}";
            this.NavEngeProdutoAgregado.DeleteImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.DeleteImage")));
            this.NavEngeProdutoAgregado.DeleteToolTip = "Desvincular o fornecedor";
            this.NavEngeProdutoAgregado.Height = 26;
            this.NavEngeProdutoAgregado.MoveFirstImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.MoveFirstImage")));
            this.NavEngeProdutoAgregado.MoveFirstToolTip = "Primeiro";
            this.NavEngeProdutoAgregado.MoveLastImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.MoveLastImage")));
            this.NavEngeProdutoAgregado.MoveLastToolTip = "Último";
            this.NavEngeProdutoAgregado.MoveNextImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.MoveNextImage")));
            this.NavEngeProdutoAgregado.MoveNextToolTip = "Próximo";
            this.NavEngeProdutoAgregado.MovePreviousImage = ((System.Drawing.Image)(resources.GetObject("NavEngeProdutoAgregado.MovePreviousImage")));
            this.NavEngeProdutoAgregado.MovePreviousToolTip = "Anterior";
            this.NavEngeProdutoAgregado.Name = "NavEngeProdutoAgregado";
            this.NavEngeProdutoAgregado.NavigatorItems = ((C1.Win.C1InputPanel.InputNavigatorItems)((((C1.Win.C1InputPanel.InputNavigatorItems.Delete | C1.Win.C1InputPanel.InputNavigatorItems.Count) 
                        | C1.Win.C1InputPanel.InputNavigatorItems.Position) 
                        | C1.Win.C1InputPanel.InputNavigatorItems.MoveButtons)));
            this.NavEngeProdutoAgregado.Padding = new System.Windows.Forms.Padding(0, 5, 0, 0);
            this.DialogoBox.FileName = "openFileDialog1";
            this.TxtCodigoProcurar.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.TxtCodigoProcurar.BackColor = System.Drawing.Color.White;
            this.TxtCodigoProcurar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TxtCodigoProcurar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TxtCodigoProcurar.Location = new System.Drawing.Point(1171, 47);
            this.TxtCodigoProcurar.Name = "TxtCodigoProcurar";
            this.TxtCodigoProcurar.Size = new System.Drawing.Size(124, 18);
            this.TxtCodigoProcurar.TabIndex = 0;
            this.TxtCodigoProcurar.Tag = null;
            this.TxtCodigoProcurar.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            this.TxtCodigoProcurar.TextChanged += new System.EventHandler(this.TxtCodigoProcurar_TextChanged);
            // 
            // LblFiltroDescricao
            // 
            this.LblFiltroDescricao.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.LblFiltroDescricao.AutoSize = true;
            this.LblFiltroDescricao.Location = new System.Drawing.Point(1033, 9);
            this.LblFiltroDescricao.Name = "LblFiltroDescricao";
            this.LblFiltroDescricao.Size = new System.Drawing.Size(135, 13);
            this.LblFiltroDescricao.TabIndex = 146;
            this.LblFiltroDescricao.Text = "Filtrar descrição do produto";
            // 
            // TxtFiltrarDescricao
            // 
            this.TxtFiltrarDescricao.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.TxtFiltrarDescricao.BackColor = System.Drawing.Color.White;
            this.TxtFiltrarDescricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.TxtFiltrarDescricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TxtFiltrarDescricao.Location = new System.Drawing.Point(1171, 6);
            this.TxtFiltrarDescricao.Name = "TxtFiltrarDescricao";
            this.TxtFiltrarDescricao.Size = new System.Drawing.Size(221, 18);
            this.TxtFiltrarDescricao.TabIndex = 147;
            this.TxtFiltrarDescricao.Tag = null;
            this.TxtFiltrarDescricao.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            // 
            // LblFiltroCodigo
            // 
            this.LblFiltroCodigo.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.LblFiltroCodigo.AutoSize = true;
            this.LblFiltroCodigo.Location = new System.Drawing.Point(1089, 49);
            this.LblFiltroCodigo.Name = "LblFiltroCodigo";
            this.LblFiltroCodigo.Size = new System.Drawing.Size(79, 13);
            this.LblFiltroCodigo.TabIndex = 148;
            this.LblFiltroCodigo.Text = "Código produto";
            // 
            // LblFiltrarParteDescricao
            // 
            this.LblFiltrarParteDescricao.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.LblFiltrarParteDescricao.AutoSize = true;
            this.LblFiltrarParteDescricao.Location = new System.Drawing.Point(1045, 29);
            this.LblFiltrarParteDescricao.Name = "LblFiltrarParteDescricao";
            this.LblFiltrarParteDescricao.Size = new System.Drawing.Size(123, 13);
            this.LblFiltrarParteDescricao.TabIndex = 149;
            this.LblFiltrarParteDescricao.Text = "Filtrar parte da descrição";
            // 
            // label1
            // 
            this.label1.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(663, 8);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(140, 13);
            this.label1.TabIndex = 162;
            this.label1.Text = "Filtrar parte do complemento";
            // 
            // label2
            // 
            this.label2.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(660, 29);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(141, 13);
            this.label2.TabIndex = 164;
            this.label2.Text = "Filtrar parte do nome popular";
            // 
            // label6
            // 
            this.label6.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.label6.AutoSize = true;
            this.label6.Location = new System.Drawing.Point(711, 50);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(89, 13);
            this.label6.TabIndex = 167;
            this.label6.Text = "Data de cadastro";
            // 
            // txtDatadecadastro
            // 
            this.txtDatadecadastro.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.txtDatadecadastro.BackColor = System.Drawing.Color.White;
            this.txtDatadecadastro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtDatadecadastro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.txtDatadecadastro.Location = new System.Drawing.Point(806, 47);
            this.txtDatadecadastro.Name = "txtDatadecadastro";
            this.txtDatadecadastro.Size = new System.Drawing.Size(124, 18);
            this.txtDatadecadastro.TabIndex = 166;
            this.txtDatadecadastro.Tag = null;
            this.txtDatadecadastro.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue;
            // 
            // label7
            // 
            this.label7.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.label7.AutoSize = true;
            this.label7.Location = new System.Drawing.Point(759, 72);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(41, 13);
            this.label7.TabIndex = 169;
            this.label7.Text = "Família";
            // 
            // label8
            // 
            this.label8.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.label8.AutoSize = true;
            this.label8.Location = new System.Drawing.Point(1066, 72);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(98, 13);
            this.label8.TabIndex = 171;
            this.label8.Text = "Grupo / Sub-Grupo";
            // 
            // cbGrupoConsulta
            // 
            this.cbGrupoConsulta.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.cbGrupoConsulta.FormattingEnabled = true;
            this.cbGrupoConsulta.Location = new System.Drawing.Point(1170, 68);
            this.cbGrupoConsulta.Name = "cbGrupoConsulta";
            this.cbGrupoConsulta.Size = new System.Drawing.Size(221, 21);
            this.cbGrupoConsulta.TabIndex = 172;
            // 
            // cbFamiliaConsulta
            // 
            this.cbFamiliaConsulta.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.cbFamiliaConsulta.FormattingEnabled = true;
            this.cbFamiliaConsulta.Location = new System.Drawing.Point(806, 68);
            this.cbFamiliaConsulta.Name = "cbFamiliaConsulta";
            this.cbFamiliaConsulta.Size = new System.Drawing.Size(221, 21);
            this.cbFamiliaConsulta.TabIndex = 173;
            // 
            // cbAtivoInativo
            // 
            this.cbAtivoInativo.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.cbAtivoInativo.FormattingEnabled = true;
            this.cbAtivoInativo.Location = new System.Drawing.Point(806, 92);
            this.cbAtivoInativo.Name = "cbAtivoInativo";
            this.cbAtivoInativo.Size = new System.Drawing.Size(124, 21);
            this.cbAtivoInativo.TabIndex = 175;
            // 
            // label9
            // 
            this.label9.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.label9.AutoSize = true;
            this.label9.Location = new System.Drawing.Point(768, 95);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(32, 13);
            this.label9.TabIndex = 174;
            this.label9.Text = "Listar";
            // 
            // FormProduto
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(1403, 684);
            this.Controls.Add(this.cbAtivoInativo);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.cbFamiliaConsulta);
            this.Controls.Add(this.cbGrupoConsulta);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.txtDatadecadastro);
            this.Controls.Add(this.TxtFiltroNomePopular);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.TxtFiltrarComplemento);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.TxtFiltroParteDescricao);
            this.Controls.Add(this.LblFiltrarParteDescricao);
            this.Controls.Add(this.LblFiltroCodigo);
            this.Controls.Add(this.TxtFiltrarDescricao);
            this.Controls.Add(this.LblFiltroDescricao);
            this.Controls.Add(this.painelPrincipal);
            this.Controls.Add(this.TxtCodigoProcurar);
            this.Controls.Add(this.painelGuias);
            this.Controls.Add(this.c1PainelNavegaProduto);
            this.Controls.Add(this.prodLogin);
            this.Controls.Add(this.prodSubGrupo);
            this.Controls.Add(this.prodColecao);
            this.Controls.Add(this.prodLinha);
            this.Controls.Add(this.prodTipoEmbalagem);
            this.Controls.Add(this.prodEmpresa);
            this.Controls.Add(this.prodGrupo);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.KeyPreview = true;
            this.Name = "FormProduto";
            this.Text = "Cadastro de produtos";
            this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
            this.Load += new System.EventHandler(this.FormProduto_Load);
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.FormProduto_FormClosed);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.FormProduto_FormClosing);
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.FormProduto_KeyDown);
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelNavegaProduto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFoto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFator)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbAtivo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltroParteDescricao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbPeso)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltrarComplemento)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltroNomePopular)).EndInit();
            this.GrupoEmbalagem.ResumeLayout(false);
            this.GrupoEmbalagem.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodEmbalagemEspecial)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMaterialCodigo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbColecaoLinha)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDureza)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDesenho)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbAtualizaCustoFicha)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbGrauDificuldade)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbPEI)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodAltura)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodConjunto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPecas)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodM3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLargura)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodTonalidade)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodM2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLitros)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComprimento)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodBitola)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDimensoes)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRevisao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodModelo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodAplicacao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMaterial)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbLocalModelo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMateriaPrima)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEstoqueMinimo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbVendeUnitario)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbControlaEstoque)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPesoBruto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPesoLiquido)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbLocalArmazenagem)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPrazoGarantia)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbUnidadeCompra)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbUnidadeUso)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEstoqueMaximo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEstoqueNegativo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodQtdeCaixa)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodQtdePallet)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbFamilia)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbGeneroProduto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbExtipi)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodTipoEmbalagem)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodColecao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLinha)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbClassifCodigo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbClassifFiscal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLogin)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodGrupo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodSubGrupo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbPortifolio)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodSituacaoTributaria)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCodigo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCodigoBarrasEAN13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDescricao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComplemento)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodNomePopular)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.CBTipoProduto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodTolerancia)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbGrupoSubGrupo)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbMarca)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFabricante)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbContaCusto)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbContaContabil)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCadastradoPor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodInativadoEm)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCadastradoEm)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodObservacoes)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEmpresa)).EndInit();
            this.painelGuias.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.TabGuias)).EndInit();
            this.TabGuias.ResumeLayout(false);
            this.GuiaInformacoes.ResumeLayout(false);
            this.painelGuiaInformacoes.ResumeLayout(false);
            this.painelGuiaInformacoes.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodExcIBPT)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodOrigemCST)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCfopCompra)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodCfopVenda)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbSituacaoTribIPI)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.cbCor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodFatorGuiaBasica)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodEspessuraGuiaBasica)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPolegadaGuiaBasica)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComprimentoGuiaBasica)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodLarguraGuiaBasica)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodDimensoesGuiaBasica)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodBitolaGuiaBasica)).EndInit();
            this.GuiaEstoqueArmazenagem.ResumeLayout(false);
            this.painelFundoEstoque.ResumeLayout(false);
            this.painelConversaoMedidas.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelUsuario)).EndInit();
            this.painelGuiaEstoque.ResumeLayout(false);
            this.painelGuiaEstoque.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissaoEmbalamento)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissaoDespenca)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodComissaoMesa)).EndInit();
            this.GuiaPCP.ResumeLayout(false);
            this.painelGuiaPCP.ResumeLayout(false);
            this.painelGuiaPCP.PerformLayout();
            this.GrupoPesos.ResumeLayout(false);
            this.GrupoPesos.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealUsinado3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealBruto3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealUsinado2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealBruto2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealUsinado1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodRealBruto1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPosicao1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.prodPesoEstimado)).EndInit();
            this.GuiaGradeProduto.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.painelExcluiProduto)).EndInit();
            this.GuiaEstoque.ResumeLayout(false);
            this.painelEstoque.ResumeLayout(false);
            this.GuiaGradeFornecedor.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelAplicacao)).EndInit();
            this.GuiaGradeCertificado.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelCertificado)).EndInit();
            this.painelSimilar1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelSimilar)).EndInit();
            this.painelAgregados1.ResumeLayout(false);
            this.painelAgregados1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.c1PainelAgregados)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtCodigoProcurar)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtFiltrarDescricao)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtDatadecadastro)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
    }
}
