Imports System.Reflection

''' <summary>
''' Answers the message boxes a form shows while a test acts on it, as its user would: each is
''' recorded and answered with the next button text queued in Respostas ("OK", "Yes" when none);
''' a print preview is recorded by its title, printed when Imprime is set, and closed.
''' </summary>
Friend NotInheritable Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensagens As New List(Of String)
    Public ReadOnly Respostas As New Queue(Of String)
    ''' <summary>Set, a print preview is printed with its print button before it is closed.</summary>
    Public Imprime As Boolean
    ''' <summary>The document of the last print preview shown.</summary>
    Public Previa As Drawing.Printing.PrintDocument
    Private WithEvents Relogio As New Timer() With {.Interval = 150}

    Public Sub New()
        Relogio.Start()
    End Sub

    Private Sub Relogio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Relogio.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Mensagens.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            ElseIf f.GetType().Name = "DialogForm" Then
                Mensagens.Add("[" & f.Text & "]")
            ElseIf TypeOf f Is PrintPreviewDialog Then
                Mensagens.Add("[" & f.Text & "]")
                Previa = CType(f, PrintPreviewDialog).Document
                If Imprime Then
                    Dim barra As ToolBar = f.Controls.OfType(Of ToolBar)().First()
                    Chama(barra, "OnButtonClick", New ToolBarButtonClickEventArgs(barra.Buttons.Cast(Of ToolBarButton)().First(Function(b) Equals(b.Tag, 0))))
                End If
                f.Close()
                Continue For
            Else
                Continue For
            End If
            Dim botoes As List(Of Button) = f.Controls.OfType(Of Button)().ToList()
            Dim resposta As String = If(Respostas.Count > 0, Respostas.Dequeue(), Nothing)
            Dim botao As Button = If(botoes.FirstOrDefault(Function(b) b.Text = resposta), If(botoes.FirstOrDefault(Function(b) b.Text = "OK" OrElse b.Text = "Yes"), botoes.First()))
            botao.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Relogio.Stop()
        Relogio.Dispose()
    End Sub

    ''' <summary>A control, component or member a form keeps in a field, or a WithEvents property, that is not public.</summary>
    Public Shared Function Campo(Of T)(ByVal objeto As Object, ByVal nome As String) As T
        Const Membros As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
        Dim campoDeclarado As FieldInfo = objeto.GetType().GetField(nome, Membros)
        If campoDeclarado IsNot Nothing Then Return CType(campoDeclarado.GetValue(objeto), T)
        Return CType(objeto.GetType().GetProperty(nome, Membros).GetValue(objeto, Nothing), T)
    End Function

    ''' <summary>Calls a member of a form that is not public, as its event would.</summary>
    Public Shared Function Chama(ByVal objeto As Object, ByVal nome As String, ParamArray argumentos() As Object) As Object
        Return objeto.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(objeto, argumentos)
    End Function
End Class
