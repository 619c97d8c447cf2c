Imports System.Data.OracleClient

''' <summary>
''' The connect step: the user picks a session of the sessions table, a company and branch of that
''' session and gives a user and password. The screens read what was chosen both as
''' BelvebexConecta.X and as BelvebexConecta.Default.X.
''' </summary>
Public Class BelvebexConecta
    Inherits Form

    ''' <summary>
    ''' Backs Default. A disposed dialog is replaced by a new one, so the ShowDialog call in Main
    ''' always gets a live instance.
    ''' </summary>
    Private Shared defaultInstance As BelvebexConecta
    ''' <summary>
    ''' One helper serves the whole dialog. Load reads the session file through it. Conectar sets
    ''' its Sessao before opening a connection and then reads DBUsuario, DBSenha and DBBanco from
    ''' it.
    ''' </summary>
    Private ReadOnly Classe As New Global.ClasseBelvebex.ClasseBelvebex()

    ''' <summary>
    ''' Set as soon as a session is picked, before any login. Belvebex.Consulta reads it to open its
    ''' connection, so the company list comes from the picked session.
    ''' </summary>
    Public Shared Property Sessao As String = ""
    Public Shared Property CodigoEmpresa As Integer
    Public Shared Property CodigoFilial As Integer
    Public Shared Property CodigoUsuario As Integer
    Public Shared Property MeuEstilo As Decimal = 1
    Public Shared Property DescricaoEmpresa As String = ""

    Friend WithEvents cbSessao As ComboBox
    Friend WithEvents cbEmpresa As ComboBox
    Friend WithEvents txtUsuario As TextBox
    Friend WithEvents txtSenha As TextBox
    Friend WithEvents btConectar As Button

    Public Shared ReadOnly Property [Default]() As BelvebexConecta
        Get
            If defaultInstance Is Nothing OrElse defaultInstance.IsDisposed Then
                defaultInstance = New BelvebexConecta()
            End If
            Return defaultInstance
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.cbSessao = New ComboBox()
        Me.cbEmpresa = New ComboBox()
        Me.txtUsuario = New TextBox()
        Me.txtSenha = New TextBox()
        Me.btConectar = New Button()
        Dim rotulos() As String = {"Sessão", "Empresa", "Usuário", "Senha"}
        Dim campos() As Control = {cbSessao, cbEmpresa, txtUsuario, txtSenha}
        For i As Integer = 0 To 3
            Me.Controls.Add(New Label() With {.Text = rotulos(i), .Location = New Point(12, 15 + i * 28), .AutoSize = True})
            campos(i).Location = New Point(90, 12 + i * 28)
            campos(i).Size = New Size(260, 20)
            Me.Controls.Add(campos(i))
        Next
        Me.cbSessao.Name = "cbSessao"
        Me.cbSessao.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbEmpresa.Name = "cbEmpresa"
        Me.cbEmpresa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.UseSystemPasswordChar = True
        Me.btConectar.Name = "btConectar"
        Me.btConectar.Text = "Conectar"
        Me.btConectar.Location = New Point(270, 126)
        Me.Controls.Add(Me.btConectar)
        Me.AcceptButton = Me.btConectar
        Me.ClientSize = New Size(366, 162)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.Name = "BelvebexConecta"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Belvebex - Conectar"
    End Sub

    Private Sub BelvebexConecta_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Classe.VariaveisAmbiente()
        Dim sessoes As New DataSet()
        sessoes.ReadXml(Classe.VerificaArquivoDBA())
        cbSessao.DisplayMember = "NOME"
        cbSessao.ValueMember = "NOME"
        cbSessao.DataSource = sessoes.Tables(0)
    End Sub

    ''' <summary>The companies and branches of the chosen session.</summary>
    Private Sub cbSessao_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbSessao.SelectedIndexChanged
        ' SelectedIndexChanged also fires while DataSource is being bound, when SelectedValue may
        ' not yet be the NOME string. The type test skips those calls.
        If cbSessao.SelectedValue Is Nothing OrElse Not TypeOf cbSessao.SelectedValue Is String Then Exit Sub
        Sessao = cbSessao.SelectedValue
        Try
            ' codigo is six characters, with empresa and filial each left-padded to three digits,
            ' so company 1, branch 2 gives "001002". btConectar_Click splits it back by position.
            ' Because it is text, Consulta keeps it as a string.
            Dim empresas As DataTable = Global.Belvebex.Belvebex.Consulta("select lpad(empresa,3,'0')||lpad(filial,3,'0') codigo, fantasia||' ('||empresa||'/'||filial||')' nome from sist_empresa order by empresa, filial")
            cbEmpresa.DisplayMember = "nome"
            cbEmpresa.ValueMember = "codigo"
            cbEmpresa.DataSource = empresas
        Catch ex As Exception
            ' Any failure leaves the company combo empty. SelectedValue is then Nothing, and
            ' Conectar reports that it could not connect to the session.
            cbEmpresa.DataSource = Nothing
        End Try
    End Sub

    Private Sub btConectar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btConectar.Click
        If cbEmpresa.SelectedValue Is Nothing Then
            MessageBox.Show("Não foi possível conectar na sessão " & cbSessao.Text & ".")
            Exit Sub
        End If
        Classe.Sessao = Sessao
        Dim usuario As Decimal = 0
        Using cn As OracleConnection = Classe.ConexaoBanco()
            Dim cmd As New OracleCommand("select codigo from sist_usuario where upper(login) = upper(:login) and senha = :senha", cn)
            cmd.Parameters.AddWithValue("login", txtUsuario.Text.Trim())
            cmd.Parameters.AddWithValue("senha", txtSenha.Text)
            cn.Open()
            Dim valor As Object = cmd.ExecuteScalar()
            ' ExecuteScalar gives Nothing when no row matches and DBNull when codigo is null. Both
            ' leave usuario at 0, which the next test rejects.
            If valor IsNot Nothing AndAlso Not IsDBNull(valor) Then usuario = valor
        End Using
        If usuario = 0 Then
            MessageBox.Show("Usuário ou senha inválidos.")
            Exit Sub
        End If
        ' "001002" yields CodigoEmpresa 1 and CodigoFilial 2.
        Dim codigo As String = cbEmpresa.SelectedValue
        CodigoEmpresa = CInt(codigo.Substring(0, 3))
        CodigoFilial = CInt(codigo.Substring(3, 3))
        CodigoUsuario = CInt(usuario)
        DescricaoEmpresa = cbEmpresa.Text
        Classe.ConexaoString()
        ' ConexaoString must run first so that DBUsuario, DBSenha and DBBanco are filled for the
        ' user/password@service text.
        Global.Belvebex.Belvebex.StringConexao = Classe.DBUsuario & "/" & Classe.DBSenha & "@" & Classe.DBBanco
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
