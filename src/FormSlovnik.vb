''' <summary>
''' Shows the words of the slovicka table in a grid and lets the user search them, add words and
''' save the changes. Load fills DSSlovicka and DSLekce over one connection, builds the two-column
''' style ts1 and binds a read-only view sorted by ang. Each button then sets the grid's DataSource
''' to a new DataView over the same slovicka table. Edits made in the add view therefore stay in
''' memory until ButtonVse or closing the form calls AdapterSlovicka.Update. The column named by
''' jazyk appears in the SQL, in the filters and as the second grid column, so it must name a column
''' of slovicka.
''' </summary>
Public Class FormSlovnik

    ''' <summary>
    ''' Holds the slovicka rows that every view and both saves work on; each DataView below wraps
    ''' this table, so a change made through one view shows in the next.
    ''' </summary>
    Private DSSlovicka As New System.Data.DataSet
    ''' <summary>
    ''' Holds the lekce rows, filled in ascending cislekce order.
    ''' </summary>
    Private DSLekce As New System.Data.DataSet
    ''' <summary>
    ''' Built once by GetCustomDataTableStyle and added to the grid in Load; it maps only ang and
    ''' the jazyk column, so no other slovicka column is shown.
    ''' </summary>
    Private ts1 As New System.Windows.Forms.DataGridTableStyle

    Private Sub FormSlovnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Connection.ConnectionString = conStr
        Dim SelLekce As System.Data.OleDb.OleDbCommand
        Dim SelSlovickaFilter As System.Data.OleDb.OleDbCommand
        Try
            ' Rows are loaded only when both ang and the jazyk column differ from the text
            ' 'blank'; jazyk is joined in as a column name.
            SelSlovickaFilter = New OleDb.OleDbCommand("SELECT * FROM slovicka where ang<>'blank' AND " + jazyk + "<>'blank'", Me.Connection)
            SelLekce = New OleDb.OleDbCommand("SELECT * FROM lekce ORDER BY lekce.cislekce ASC ", Me.Connection)
            SelSlovickaFilter.CommandTimeout = 30
            SelLekce.CommandTimeout = 30
            ' The connection is opened once so that both Fill calls run on it. It is closed again
            ' on success and on any error; an error is shown and the dictionary is not opened.
            Me.Connection.Open()
            Me.AdapterSlovicka.SelectCommand = SelSlovickaFilter
            Me.AdapterSlovicka.Fill(Me.DSSlovicka)
            Me.AdapterLekce.SelectCommand = SelLekce
            Me.AdapterLekce.Fill(Me.DSLekce)
            ' Must follow the Fill, because the style reads the filled table's name; if no table
            ' named slovicka exists, the lookup gives Nothing, reading TableName throws, and the
            ' Catch below ends the load.
            GetCustomDataTableStyle()
            Me.DataGrid.TableStyles.Add(ts1)
            Me.Connection.Close()
        Catch Ex As Exception
            Me.Connection.Close()
            MsgBox(Ex.Message)
            ' The form is disposed while still loading, and Exit Sub skips binding any view.
            Me.Dispose()
            Exit Sub
        End Try

        Dim DVSData As New System.Data.DataView()
        With DVSData
            .Table = Me.DSSlovicka.Tables("slovicka")
            .AllowDelete = False
            .AllowEdit = False
            .AllowNew = False
            ' This compares against the text 'null', so only rows holding that text are hidden
            ' here; rows with 'blank' were already left out by the SQL.
            .RowFilter = jazyk + "<>'null'"
            .Sort = "ang ASC"
        End With
        Me.DataGrid.DataSource = DVSData
    End Sub

    ''' <summary>
    ''' Each call adds two more column styles to ts1, and Load calls it once; the two 182-pixel
    ''' columns plus the 10-pixel row header make a row 374 pixels wide.
    ''' </summary>
    Public Sub GetCustomDataTableStyle()

        With Me.ts1
            .MappingName = DSSlovicka.Tables("slovicka").TableName

            ' Nastaveni barvy v Gridu
            .BackColor = Color.White
            .ForeColor = Color.Black
            .GridLineColor = Color.MediumSlateBlue
            .HeaderBackColor = Color.MediumSlateBlue
            .HeaderForeColor = Color.Black
            .AlternatingBackColor = Color.LightGray
            .SelectionBackColor = Color.FromArgb(5, 15, 10)
            .RowHeaderWidth = 10
        End With

        Dim ColumnStyle1 As New DataGridTextBoxColumn
        ColumnStyle1.MappingName = "ang"
        ColumnStyle1.HeaderText = "Cizí jazyk"
        ColumnStyle1.Width = 182

        ts1.GridColumnStyles.Add(ColumnStyle1)

        Dim ColumnStyle2 As New DataGridTextBoxColumn
        ColumnStyle2.MappingName = jazyk
        ColumnStyle2.HeaderText = zobrazJazyk
        ColumnStyle2.Width = 182

        ts1.GridColumnStyles.Add(ColumnStyle2)

    End Sub

    Private Sub ButtonHledej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHledej.Click
        Dim ZadejHledanyString As String
        ZadejHledanyString = InputBox("Vlož hledané slovíčko nebo jeho část.", "www.vydavatel.example")
        ' Doubling quotes keeps the text inside the filter literal. For example, it's becomes
        ' 'it''s'. Wildcards and brackets are put in brackets, so d*[ is looked for as typed. A
        ' cancelled box gives an empty string, and '%%' then matches every row whose value is
        ' not null.
        ZadejHledanyString = ZadejHledanyString.Replace("'", "''")
        ZadejHledanyString = System.Text.RegularExpressions.Regex.Replace(ZadejHledanyString, "[\[\]*%]", "[$0]")
        Dim DVSData As New System.Data.DataView()
        With DVSData
            .Table = DSSlovicka.Tables("slovicka")
            .AllowDelete = False
            .AllowEdit = False
            .AllowNew = False
            ' Typing cat gives ang Like '%cat%' or jazyk Like '%cat%' with the real column name,
            ' so a match in either column shows the row; the search runs over every loaded row,
            ' including those the 'null' filter hides.
            .RowFilter = "ang Like '%" + ZadejHledanyString + "%' or " + jazyk + " Like '%" + ZadejHledanyString + "%'"
            .Sort = "ang ASC"
        End With
        Me.DataGrid.DataSource = DVSData
        Me.DataGrid.Refresh()
    End Sub
    Private Sub ButtonPridej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPridej.Click
        Dim DVSData As New System.Data.DataView()
        With DVSData
            .Table = DSSlovicka.Tables("slovicka")
            .AllowDelete = True
            .AllowEdit = True
            .AllowNew = True
            ' Lists only rows with no value in cislekce and allows edits, deletes and new rows;
            ' with no Sort set, rows keep table order, and the changes stay in DSSlovicka until
            ' Update runs.
            .RowFilter = "cislekce Is Null"
        End With
        Me.DataGrid.DataSource = DVSData
        Me.DataGrid.Refresh()
    End Sub
    Private Sub ButtonVse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVse.Click
        ' Pending added, changed and deleted rows are written before the view is replaced; if
        ' Update throws, the handler stops and the editable view stays bound.
        AdapterSlovicka.Update(DSSlovicka, "slovicka")
        Dim DVSData As New System.Data.DataView()
        With DVSData
            .Table = DSSlovicka.Tables("slovicka")
            .AllowDelete = False
            .AllowEdit = False
            .AllowNew = False
            .RowFilter = jazyk + "<>'null'"
            .Sort = "ang ASC"
        End With
        Me.DataGrid.DataSource = DVSData
    End Sub
    Private Sub FormSlovnik_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saves any edits still pending from the add view; when no rows have changed, Update has
        ' nothing to send.
        AdapterSlovicka.Update(DSSlovicka, "slovicka")
        ToolTipSlovnik.Dispose()
    End Sub
    'Set ButtonHledej
    Private Sub ButtonHledej_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHledej.MouseEnter
        ' Every image list here is used with index 0 for normal, 1 for hover and 2 for pressed, so
        ' each needs at least three images; with no MouseUp handler, the pressed image stays until
        ' the pointer leaves or enters again.
        Me.ButtonHledej.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonHledej.Image = ImageListHledat.Images(1)
    End Sub
    Private Sub ButtonHledej_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHledej.MouseLeave
        Me.ButtonHledej.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonHledej.Image = ImageListHledat.Images(0)
    End Sub
    Private Sub ButtonHledej_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonHledej.MouseDown
        Me.ButtonHledej.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonHledej.Image = ImageListHledat.Images(2)
    End Sub

    'Set ButtonPridej
    Private Sub ButtonPridej_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPridej.MouseEnter
        ' Follows the same image-index scheme as ButtonHledej, using ImageListPridej.
        Me.ButtonPridej.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonPridej.Image = ImageListPridej.Images(1)
    End Sub
    Private Sub ButtonPridej_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonPridej.MouseDown
        Me.ButtonPridej.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonPridej.Image = ImageListPridej.Images(2)
    End Sub
    Private Sub ButtonPridej_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPridej.MouseLeave
        Me.ButtonPridej.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonPridej.Image = ImageListPridej.Images(0)
    End Sub

    'Set ButtonVse

    Private Sub ButtonVse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonVse.MouseDown
        ' Follows the same image-index scheme as ButtonHledej, using ImageListVse.
        Me.ButtonVse.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonVse.Image = ImageListVse.Images(2)
    End Sub
    Private Sub ButtonVse_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVse.MouseEnter
        Me.ButtonVse.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonVse.Image = ImageListVse.Images(1)
    End Sub
    Private Sub ButtonVse_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVse.MouseLeave
        Me.ButtonVse.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonVse.Image = ImageListVse.Images(0)
    End Sub

    'Setings for buttonHelp
    Private Sub ButtonHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Dim proc As Process
        Dim hlpFile As String
        Dim hlpContextID As Integer

        hlpContextID = 60
        ' With appPath C:\My App this gives " -i  60 "C:\My App\help.hlp"". Context id 60 selects
        ' this window's help topic. The viewer's process handle is released at once.
        hlpFile = " -i  " & hlpContextID & " """ & appPath & "\help.hlp"""
        proc = Process.Start("winhlp32.exe", hlpFile)
        proc.Dispose()
    End Sub
    Private Sub ButtonHelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHelp.MouseEnter
        ' Follows the same image-index scheme as ButtonHledej, using ImageListHelp.
        Me.ButtonHelp.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonHelp.Image = ImageListHelp.Images(1)
    End Sub
    Private Sub ButtonHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonHelp.MouseLeave
        Me.ButtonHelp.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonHelp.Image = ImageListHelp.Images(0)
    End Sub
    Private Sub ButtonHelp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonHelp.MouseDown
        Me.ButtonHelp.SizeMode = PictureBoxSizeMode.StretchImage
        Me.ButtonHelp.Image = ImageListHelp.Images(2)
    End Sub
End Class
