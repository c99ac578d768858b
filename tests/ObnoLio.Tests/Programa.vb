' Test helper: drives the program as a person does, through its own start, its forms and the
' message boxes it shows.
Imports System.IO
Imports System.Reflection

<Assembly: Apartment(Threading.ApartmentState.STA)>

<SetUpFixture>
Public Class Configuracao
    <OneTimeSetUp>
    Public Sub Ler()
        Programa.LerConfiguracao()
    End Sub
End Class

Friend Module Programa
    Private Class Inicio
        Inherits ObnoLio.My.MyApplication

        Public Function FormularioInicial() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ' The program's default form instances (My.Forms), as its own code reaches them.
    Public ReadOnly Property Telas As ObnoLio.My.MyProject.MyForms
        Get
            Return ObnoLio.My.MyProject.Forms
        End Get
    End Property

    ' Under Mono, My.Settings reads the entry program's .config, which here is the test runner's:
    ' the program's own .config is read into them instead, as Mono does when the program runs.
    Public Sub LerConfiguracao()
        Dim exe = GetType(ObnoLio.login).Assembly.Location
        Dim secao = CType(Configuration.ConfigurationManager.OpenExeConfiguration(exe).GetSection("applicationSettings/ObnoLio.My.MySettings"), Configuration.ClientSettingsSection)
        For Each s As Configuration.SettingElement In secao.Settings
            ObnoLio.My.MySettings.Default(s.Name) = s.Value.ValueXml.InnerText
        Next
    End Sub

    ' Opens the form that My.Application starts with.
    Public Function Iniciar() As Form
        Dim f = New Inicio().FormularioInicial()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Starts the program and signs in with the stand-in data's firm account (README).
    Public Sub Entrar(Optional login As String = "admin", Optional senha As String = "admin123")
        Iniciar()
        Telas.login.txtlogin.Text = login
        Telas.login.txtsenha.Text = senha
        Telas.login.Button1.PerformClick()
        Application.DoEvents()
    End Sub

    ' Clicks a menu item of the main window and returns the newest open form of type T.
    Public Function Abrir(Of T As Form)(item As ToolStripMenuItem) As T
        item.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ' Clicks a control that has no PerformClick (a check box), as the mouse does.
    Public Sub Clicar(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' Picks the item indice of a combo's list, as the mouse does.
    Public Sub Escolher(c As ComboBox, indice As Integer)
        c.SelectedIndex = indice
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ' Focus leaves the control, as when the user tabs on.
    Public Sub Sair(c As Control)
        c.GetType().GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Enters the grid's first row, which fills the edit panel, and types a date that isn't one: the
    ' save then saves nothing and says nothing.
    Public Sub SalvarComDataInvalida(gv As DataGridView, data As TextBox, salvar As Button)
        gv.CurrentCell = Nothing
        gv.CurrentCell = gv.Rows(0).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        data.Text = "31/02/2030"
        CollectionAssert.IsEmpty(Mensagens(Sub() salvar.PerformClick()))
    End Sub

    ' Clicks the cell (linha, coluna) of a grid, as the mouse does.
    Public Sub Clicar(gv As DataGridView, linha As Integer, coluna As Integer)
        gv.CurrentCell = gv.Rows(linha).Cells(coluna)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(gv, {New DataGridViewCellEventArgs(coluna, linha)})
        Application.DoEvents()
    End Sub

    ' Runs acao while a timer answers every dialog it opens: a message box with its button number
    ' botao (from the left: 0 is OK or Sim), an input box with the next of respostas, a print
    ' preview by closing it. Returns what each dialog showed: the message box's text, the input
    ' box's prompt, "Visualizar: " and the preview's title.
    Public Function Mensagens(acao As Action, Optional botao As Integer = 0, Optional respostas As String() = Nothing) As List(Of String)
        Dim textos As New List(Of String)
        Dim resposta = 0
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Visible OrElse Not f.Modal Then Continue For
                                   Dim botoes = f.Controls.OfType(Of Button)().OrderBy(Function(b) b.Left).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       textos.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       botoes(botao).PerformClick()
                                   ElseIf TypeOf f Is PrintPreviewDialog Then
                                       textos.Add("Visualizar: " & f.Text)
                                       Relatorio = CType(f, PrintPreviewDialog).Document
                                       f.Close()
                                   Else
                                       Dim caixa = f.Controls.OfType(Of TextBox)().First()
                                       textos.Add(String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text)))
                                       caixa.Text = respostas(resposta)
                                       resposta += 1
                                       botoes.First().PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            acao()
            Application.DoEvents()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return textos
    End Function

    ' The text of the PDF that the CUPS PDF queue (default printer) writes after antes and that
    ' holds procura; the file is removed once read.
    Public Function Impresso(antes As DateTime, procura As String) As String
        Dim pasta = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim lidos As New HashSet(Of String)
        For i = 1 To 300
            Application.DoEvents()
            Threading.Thread.Sleep(100)
            If Not Directory.Exists(pasta) Then Continue For
            For Each a In New DirectoryInfo(pasta).GetFiles("*.pdf").Where(Function(x) x.LastWriteTimeUtc >= antes.AddSeconds(-1) AndAlso Not lidos.Contains(x.FullName))
                If a.Length = 0 OrElse (DateTime.UtcNow - a.LastWriteTimeUtc).TotalSeconds < 1 Then Continue For
                lidos.Add(a.FullName)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-raw -enc ASCII7 """ & a.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If texto.Contains(procura) Then
                    a.Delete()
                    Return texto
                End If
            Next
        Next
        Return ""
    End Function

    ' The report that the last print preview showed.
    Private Relatorio As Printing.PrintDocument

    ' Prints the last previewed report on the default printer; returns the text of its pages.
    Public Function Impresso() As String
        Dim antes = DateTime.UtcNow
        Relatorio.PrintController = New Printing.StandardPrintController()
        Relatorio.Print()
        Return Impresso(antes, "")
    End Function

    ' Lays the last previewed report out again on the default printer's pages; returns how many.
    Public Function Paginas() As Integer
        Dim controle As New Printing.PreviewPrintController()
        Relatorio.PrintController = controle
        Relatorio.Print()
        Return controle.GetPreviewPageInfo().Length
    End Function

    ' Brings the report of form f, previewed by imprimir, to exactly the rows that fill one page
    ' (LinhasPorPagina): acrescentar(i) stores the i-th row more and listar shows them. Returns
    ' the number of pages the report then takes.
    Public Function PaginasDeUmaPaginaCheia(f As Form, gv As DataGridView, imprimir As Button, acrescentar As Action(Of Integer), listar As Action) As Integer
        Mensagens(Sub() imprimir.PerformClick())
        Paginas()
        Dim cheia = CInt(Math.Ceiling(CSng(f.GetType().GetField("LinhasPorPagina", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))))
        For i = 1 To cheia - gv.Rows.Count
            acrescentar(i)
        Next
        listar()
        Mensagens(Sub() imprimir.PerformClick())
        Return Paginas()
    End Function

    ' Closes every window the program left open, so that the next test starts as the program does.
    Public Sub Fechar()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Application.DoEvents()
        ' libgdiplus is not thread-safe: the fonts of the closed forms are finalized now, while no
        ' form draws, and not on the finalizer thread in the middle of the next test.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Module
