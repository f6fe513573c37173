Imports MySql.Data.MySqlClient
''' <summary>
''' Edits the current restaurant's row in restaurante: 28 times (two open and close pairs for each
''' of seven days), qtde_vias_koomer and chave_pix. The constructor builds one text box per time
''' column, named after that column, so loading and saving reach every box and column through the
''' same Dias and Horarios arrays. Loading turns the stored times into "HH:mm" text with Hora_Texto.
''' Saving first validates every box with Ler_Hora, then writes all fields in one update and reads
''' the row back.
''' </summary>
Public Class frm_cad_config_koomer

    ' Column suffixes of the weekdays in restaurante, and the four times of each day.
    Private ReadOnly Dias() As String = {"dom", "seg", "ter", "qua", "qui", "sex", "sab"}
    ''' <summary>
    ''' NomesDias(i) must stay at the same index as Dias(i), since the save check names the day of a
    ''' bad box through that index.
    ''' </summary>
    Private ReadOnly NomesDias() As String = {"Domingo", "Segunda", "Terça", "Quarta", "Quinta", "Sexta", "Sábado"}
    ''' <summary>
    ''' The order here sets the grid columns: TitulosHorarios(j) heads the column whose boxes use
    ''' Horarios(j).
    ''' </summary>
    Private ReadOnly Horarios() As String = {"abre_1", "fecha_1", "abre_2", "fecha_2"}
    Private ReadOnly TitulosHorarios() As String = {"Abre 1º", "Fecha 1º", "Abre 2º", "Fecha 2º"}

    Public Sub New()
        ' Built before InitializeComponent so the form's auto-scaling moves them along with the
        ' designer's controls.
        Criar_Campos_Horario()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the 7 x 4 time boxes, named after their columns (txt_abre_1_dom … txt_fecha_2_sab),
    ''' so they are reachable through Controls("txt_abre_1_dom").
    ''' </summary>
    Private Sub Criar_Campos_Horario()
        Dim fonte As New Font("Arial Rounded MT Bold", 9.0!)
        For j As Integer = 0 To 3
            Dim titulo As New Label
            titulo.Text = TitulosHorarios(j)
            titulo.Font = fonte
            titulo.ForeColor = Color.FromArgb(64, 64, 64)
            titulo.AutoSize = True
            ' Columns start at x 250 and are 90 pixels apart, giving 250, 340, 430 and 520; the
            ' day labels sit at x 162, to their left.
            titulo.Location = New Point(250 + 90 * j, 52)
            Me.Controls.Add(titulo)
        Next
        For i As Integer = 0 To 6
            Dim dia As New Label
            dia.Text = NomesDias(i)
            dia.Font = fonte
            dia.ForeColor = Color.FromArgb(64, 64, 64)
            dia.AutoSize = True
            ' Each day row is 28 pixels below the previous one; the label is 3 pixels lower than
            ' its boxes (75 against 72), so it lines up with their text.
            dia.Location = New Point(162, 75 + 28 * i)
            Me.Controls.Add(dia)
            For j As Integer = 0 To 3
                Dim caixa As New TextBox
                ' For example, i = 1 and j = 2 give "txt_abre_2_seg", the name Caixa_Horario looks
                ' up for column abre_2_seg.
                caixa.Name = "txt_" & Horarios(j) & "_" & Dias(i)
                caixa.Font = fonte
                caixa.BackColor = Color.FromArgb(224, 224, 224)
                caixa.BorderStyle = BorderStyle.FixedSingle
                ' Five characters are enough for "HH:mm".
                caixa.MaxLength = 5
                caixa.Location = New Point(250 + 90 * j, 72 + 28 * i)
                caixa.Size = New Size(70, 21)
                ' Tab runs across a day and then down to the next: Monday's (i = 1) Fecha 1º box
                ' (j = 1) gets 1 * 4 + 1 = 5.
                caixa.TabIndex = i * 4 + j
                Me.Controls.Add(caixa)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Looks up a box by its column name. A name with no box yields Nothing, and the caller's .Text
    ''' then throws, so only names built from Dias and Horarios may be passed.
    ''' </summary>
    Private Function Caixa_Horario(ByVal coluna As String) As TextBox
        Return CType(Me.Controls("txt_" & coluna), TextBox)
    End Function

    Private Sub frm_cad_config_koomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Configuracao()
    End Sub

    ''' <summary>
    ''' KeyPreview is set on the form, so these shortcuts fire whichever control has focus.
    ''' </summary>
    Private Sub frm_cad_config_koomer_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar_Configuracao()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Carregar_Configuracao()
        WConexao.Open()
        Try
            sql = "select * from restaurante where id_restaurante = @id_restaurante"
            WComando = New MySqlCommand(sql, WConexao)
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            Dim dr As MySqlDataReader = WComando.ExecuteReader()
            ' When the restaurant has no row, the boxes keep what they already showed.
            If dr.Read() Then
                For Each dia As String In Dias
                    For Each horario As String In Horarios
                        ' Box and column share one name, so "abre_1" and "dom" read column
                        ' abre_1_dom into txt_abre_1_dom.
                        Caixa_Horario(horario & "_" & dia).Text = Hora_Texto(dr(horario & "_" & dia))
                    Next
                Next
                txt_qtde_vias.Text = dr("qtde_vias_koomer").ToString()
                txt_chave_pix.Text = dr("chave_pix").ToString()
            End If
            dr.Close()
        Finally
            WConexao.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A TIME column comes back as a TimeSpan and is shown as "HH:mm"; NULL shows empty.
    ''' </summary>
    Private Function Hora_Texto(ByVal valor As Object) As String
        If TypeOf valor Is TimeSpan Then
            ' For example, a TimeSpan of 7 h 5 min becomes "07:05".
            Return CType(valor, TimeSpan).ToString("hh\:mm")
        ElseIf TypeOf valor Is DateTime Then
            Return Format(valor, "HH:mm")
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Reads "HH:mm" (or "H:mm"); an empty box counts as 00:00.
    ''' </summary>
    Private Function Ler_Hora(ByVal texto As String, ByRef hora As TimeSpan) As Boolean
        If Trim(texto) = "" Then
            hora = TimeSpan.Zero
            Return True
        End If
        ' For example, "7:30" splits into "7" and "30" and gives 07:30. "7:5" fails because the
        ' minutes need two digits, "07:30:00" fails for having three parts, and "24:00" fails the
        ' range check.
        Dim partes() As String = Split(Trim(texto), ":")
        If partes.Length <> 2 OrElse Len(partes(1)) <> 2 Then Return False
        Dim h As Integer, m As Integer
        If Not Integer.TryParse(partes(0), h) OrElse Not Integer.TryParse(partes(1), m) Then Return False
        If h < 0 Or h > 23 Or m < 0 Or m > 59 Then Return False
        ' hora is assigned only here or for an empty box; on a False return it keeps the caller's
        ' value.
        hora = New TimeSpan(h, m, 0)
        Return True
    End Function

    Private Sub Rotina_Salvar_Configuracao()
        Dim hora As TimeSpan
        Dim vias As Integer

        ' Every box is checked before anything is written.
        For i As Integer = 0 To 6
            For Each horario As String In Horarios
                ' Boxes are checked day by day, Sunday first, and within a day in Horarios order;
                ' the first bad one gets focus and the message names its day.
                If Not Ler_Hora(Caixa_Horario(horario & "_" & Dias(i)).Text, hora) Then
                    MsgBox("Informe um horário válido (HH:mm) para " & NomesDias(i) & ".", vbCritical, "Erro.")
                    Caixa_Horario(horario & "_" & Dias(i)).Focus()
                    Exit Sub
                End If
            Next
        Next
        ' Typing is limited to digits, but an empty box or a number too large for Integer still
        ' fails TryParse and stops the save here.
        If Not Integer.TryParse(Trim(txt_qtde_vias.Text), vias) OrElse vias < 0 Then
            MsgBox("Informe a quantidade de vias do pedido.", vbCritical, "Erro.")
            txt_qtde_vias.Focus()
            Exit Sub
        End If

        sql = "update restaurante set "
        For Each dia As String In Dias
            For Each horario As String In Horarios
                ' Each pass adds text such as "abre_1_dom = @abre_1_dom, "; the comma after the
                ' 28th entry is followed by the two fixed assignments below.
                sql = sql & horario & "_" & dia & " = @" & horario & "_" & dia & ", "
            Next
        Next
        sql = sql & "qtde_vias_koomer = @qtde_vias_koomer, chave_pix = @chave_pix where id_restaurante = @id_restaurante"

        WConexao.Open()
        Try
            WComando = New MySqlCommand(sql, WConexao)
            For Each dia As String In Dias
                For Each horario As String In Horarios
                    ' Every box already passed Ler_Hora, so the result is not checked again; an
                    ' empty box is stored as 00:00 and reads back as "00:00".
                    Ler_Hora(Caixa_Horario(horario & "_" & dia).Text, hora)
                    WComando.Parameters.AddWithValue("@" & horario & "_" & dia, hora)
                Next
            Next
            WComando.Parameters.AddWithValue("@qtde_vias_koomer", vias)
            WComando.Parameters.AddWithValue("@chave_pix", Trim(txt_chave_pix.Text))
            WComando.Parameters.AddWithValue("@id_restaurante", vCod_Empresa)
            WComando.ExecuteNonQuery()
        Finally
            WConexao.Close()
        End Try
        ' Reading back shows the times as stored, e.g. "7:00" becomes "07:00".
        Carregar_Configuracao()
    End Sub

    Private Sub txt_qtde_vias_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_qtde_vias.KeyPress
        ' Digits and Backspace only.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar_Configuracao()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
