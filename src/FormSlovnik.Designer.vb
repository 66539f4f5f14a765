<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSlovnik
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSlovnik))
        Me.Connection = New System.Data.OleDb.OleDbConnection
        Me.AdapterSlovicka = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.AdapterLekce = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DataGrid = New System.Windows.Forms.DataGrid
        Me.ButtonHledej = New System.Windows.Forms.PictureBox
        Me.ButtonPridej = New System.Windows.Forms.PictureBox
        Me.ImageListHledat = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListPridej = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonVse = New System.Windows.Forms.PictureBox
        Me.ImageListVse = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTipSlovnik = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonHelp = New System.Windows.Forms.PictureBox
        Me.ImageListHelp = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonHledej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPridej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonVse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Connection
        '
        Me.Connection.ConnectionString = resources.GetString("Connection.ConnectionString")
        '
        'AdapterSlovicka
        '
        Me.AdapterSlovicka.DeleteCommand = Me.OleDbDeleteCommand1
        Me.AdapterSlovicka.InsertCommand = Me.OleDbInsertCommand1
        Me.AdapterSlovicka.SelectCommand = Me.OleDbSelectCommand1
        Me.AdapterSlovicka.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "slovicka", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ang", "ang"), New System.Data.Common.DataColumnMapping("ces", "ces"), New System.Data.Common.DataColumnMapping("cislekce", "cislekce"), New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("pl", "pl"), New System.Data.Common.DataColumnMapping("poradi", "poradi"), New System.Data.Common.DataColumnMapping("svk", "svk"), New System.Data.Common.DataColumnMapping("zvukang", "zvukang"), New System.Data.Common.DataColumnMapping("zvukces", "zvukces"), New System.Data.Common.DataColumnMapping("zvukpl", "zvukpl"), New System.Data.Common.DataColumnMapping("zvuksvk", "zvuksvk")})})
        Me.AdapterSlovicka.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = resources.GetString("OleDbDeleteCommand1.CommandText")
        Me.OleDbDeleteCommand1.Connection = Me.Connection
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ang", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ang1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ces", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ces1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_pl", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_pl1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_poradi", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "poradi", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_poradi1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "poradi", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_svk", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "svk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_svk1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "svk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukang", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukang1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukces", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukces1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukpl", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukpl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukpl1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukpl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvuksvk", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvuksvk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvuksvk1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvuksvk", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO slovicka(ang, ces, cislekce, pl, poradi, svk, zvukang, zvukces, zvukp" & _
        "l, zvuksvk) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.Connection
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ang", System.Data.OleDb.OleDbType.VarWChar, 255, "ang"), New System.Data.OleDb.OleDbParameter("ces", System.Data.OleDb.OleDbType.VarWChar, 255, "ces"), New System.Data.OleDb.OleDbParameter("cislekce", System.Data.OleDb.OleDbType.VarWChar, 255, "cislekce"), New System.Data.OleDb.OleDbParameter("pl", System.Data.OleDb.OleDbType.VarWChar, 255, "pl"), New System.Data.OleDb.OleDbParameter("poradi", System.Data.OleDb.OleDbType.VarWChar, 255, "poradi"), New System.Data.OleDb.OleDbParameter("svk", System.Data.OleDb.OleDbType.VarWChar, 255, "svk"), New System.Data.OleDb.OleDbParameter("zvukang", System.Data.OleDb.OleDbType.VarWChar, 255, "zvukang"), New System.Data.OleDb.OleDbParameter("zvukces", System.Data.OleDb.OleDbType.VarWChar, 255, "zvukces"), New System.Data.OleDb.OleDbParameter("zvukpl", System.Data.OleDb.OleDbType.VarWChar, 50, "zvukpl"), New System.Data.OleDb.OleDbParameter("zvuksvk", System.Data.OleDb.OleDbType.VarWChar, 50, "zvuksvk")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT ang, ces, cislekce, ID, pl, poradi, svk, zvukang, zvukces, zvukpl, zvuksvk" & _
        " FROM slovicka"
        Me.OleDbSelectCommand1.Connection = Me.Connection
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
        Me.OleDbUpdateCommand1.Connection = Me.Connection
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("ang", System.Data.OleDb.OleDbType.VarWChar, 255, "ang"), New System.Data.OleDb.OleDbParameter("ces", System.Data.OleDb.OleDbType.VarWChar, 255, "ces"), New System.Data.OleDb.OleDbParameter("cislekce", System.Data.OleDb.OleDbType.VarWChar, 255, "cislekce"), New System.Data.OleDb.OleDbParameter("pl", System.Data.OleDb.OleDbType.VarWChar, 255, "pl"), New System.Data.OleDb.OleDbParameter("poradi", System.Data.OleDb.OleDbType.VarWChar, 255, "poradi"), New System.Data.OleDb.OleDbParameter("svk", System.Data.OleDb.OleDbType.VarWChar, 255, "svk"), New System.Data.OleDb.OleDbParameter("zvukang", System.Data.OleDb.OleDbType.VarWChar, 255, "zvukang"), New System.Data.OleDb.OleDbParameter("zvukces", System.Data.OleDb.OleDbType.VarWChar, 255, "zvukces"), New System.Data.OleDb.OleDbParameter("zvukpl", System.Data.OleDb.OleDbType.VarWChar, 50, "zvukpl"), New System.Data.OleDb.OleDbParameter("zvuksvk", System.Data.OleDb.OleDbType.VarWChar, 50, "zvuksvk"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ang", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ang1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ces", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_ces1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_pl", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_pl1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_poradi", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "poradi", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_poradi1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "poradi", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_svk", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "svk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_svk1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "svk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukang", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukang1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukang", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukces", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukces1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukpl", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukpl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvukpl1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvukpl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvuksvk", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvuksvk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_zvuksvk1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "zvuksvk", System.Data.DataRowVersion.Original, Nothing)})
        '
        'AdapterLekce
        '
        Me.AdapterLekce.DeleteCommand = Me.OleDbDeleteCommand2
        Me.AdapterLekce.InsertCommand = Me.OleDbInsertCommand2
        Me.AdapterLekce.SelectCommand = Me.OleDbSelectCommand2
        Me.AdapterLekce.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "lekce", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("cislekce", "cislekce"), New System.Data.Common.DataColumnMapping("id", "id"), New System.Data.Common.DataColumnMapping("nazevces", "nazevces"), New System.Data.Common.DataColumnMapping("nazevsvk", "nazevsvk"), New System.Data.Common.DataColumnMapping("nezevpl", "nezevpl")})})
        Me.AdapterLekce.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = resources.GetString("OleDbDeleteCommand2.CommandText")
        Me.OleDbDeleteCommand2.Connection = Me.Connection
        Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevces", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevces1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevsvk", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevsvk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevsvk1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevsvk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nezevpl", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nezevpl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nezevpl1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nezevpl", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO lekce(cislekce, nazevces, nazevsvk, nezevpl) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.Connection
        Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("cislekce", System.Data.OleDb.OleDbType.VarWChar, 50, "cislekce"), New System.Data.OleDb.OleDbParameter("nazevces", System.Data.OleDb.OleDbType.VarWChar, 255, "nazevces"), New System.Data.OleDb.OleDbParameter("nazevsvk", System.Data.OleDb.OleDbType.VarWChar, 255, "nazevsvk"), New System.Data.OleDb.OleDbParameter("nezevpl", System.Data.OleDb.OleDbType.VarWChar, 255, "nezevpl")})
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT cislekce, id, nazevces, nazevsvk, nezevpl FROM lekce"
        Me.OleDbSelectCommand2.Connection = Me.Connection
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
        Me.OleDbUpdateCommand2.Connection = Me.Connection
        Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("cislekce", System.Data.OleDb.OleDbType.VarWChar, 50, "cislekce"), New System.Data.OleDb.OleDbParameter("nazevces", System.Data.OleDb.OleDbType.VarWChar, 255, "nazevces"), New System.Data.OleDb.OleDbParameter("nazevsvk", System.Data.OleDb.OleDbType.VarWChar, 255, "nazevsvk"), New System.Data.OleDb.OleDbParameter("nezevpl", System.Data.OleDb.OleDbType.VarWChar, 255, "nezevpl"), New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_cislekce1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "cislekce", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevces", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevces1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevces", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevsvk", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevsvk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nazevsvk1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nazevsvk", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nezevpl", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nezevpl", System.Data.DataRowVersion.Original, Nothing), New System.Data.OleDb.OleDbParameter("Original_nezevpl1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "nezevpl", System.Data.DataRowVersion.Original, Nothing)})
        '
        'DataGrid
        '
        Me.DataGrid.CaptionVisible = False
        Me.DataGrid.DataMember = ""
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid.Location = New System.Drawing.Point(18, 90)
        Me.DataGrid.Margin = New System.Windows.Forms.Padding(18, 3, 18, 18)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(436, 193)
        Me.DataGrid.TabIndex = 51
        '
        'ButtonHledej
        '
        Me.ButtonHledej.Image = CType(resources.GetObject("ButtonHledej.Image"), System.Drawing.Image)
        Me.ButtonHledej.Location = New System.Drawing.Point(3, 3)
        Me.ButtonHledej.Name = "ButtonHledej"
        Me.ButtonHledej.Size = New System.Drawing.Size(61, 50)
        Me.ButtonHledej.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonHledej.TabIndex = 56
        Me.ButtonHledej.TabStop = False
        Me.ToolTipSlovnik.SetToolTip(Me.ButtonHledej, "Hledej slovíčko ve slovníku")
        '
        'ButtonPridej
        '
        Me.ButtonPridej.Image = CType(resources.GetObject("ButtonPridej.Image"), System.Drawing.Image)
        Me.ButtonPridej.Location = New System.Drawing.Point(70, 3)
        Me.ButtonPridej.Name = "ButtonPridej"
        Me.ButtonPridej.Size = New System.Drawing.Size(70, 50)
        Me.ButtonPridej.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonPridej.TabIndex = 57
        Me.ButtonPridej.TabStop = False
        Me.ToolTipSlovnik.SetToolTip(Me.ButtonPridej, "Přidej nové slovíčko")
        '
        'ImageListHledat
        '
        Me.ImageListHledat.ImageStream = CType(resources.GetObject("ImageListHledat.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListHledat.TransparentColor = System.Drawing.Color.Black
        Me.ImageListHledat.Images.SetKeyName(0, "")
        Me.ImageListHledat.Images.SetKeyName(1, "")
        Me.ImageListHledat.Images.SetKeyName(2, "")
        '
        'ImageListPridej
        '
        Me.ImageListPridej.ImageStream = CType(resources.GetObject("ImageListPridej.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPridej.TransparentColor = System.Drawing.Color.Black
        Me.ImageListPridej.Images.SetKeyName(0, "")
        Me.ImageListPridej.Images.SetKeyName(1, "")
        Me.ImageListPridej.Images.SetKeyName(2, "")
        '
        'ButtonVse
        '
        Me.ButtonVse.Image = CType(resources.GetObject("ButtonVse.Image"), System.Drawing.Image)
        Me.ButtonVse.Location = New System.Drawing.Point(146, 3)
        Me.ButtonVse.Name = "ButtonVse"
        Me.ButtonVse.Size = New System.Drawing.Size(64, 50)
        Me.ButtonVse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonVse.TabIndex = 58
        Me.ButtonVse.TabStop = False
        Me.ToolTipSlovnik.SetToolTip(Me.ButtonVse, "Zobraz všechny slovíčka")
        '
        'ImageListVse
        '
        Me.ImageListVse.ImageStream = CType(resources.GetObject("ImageListVse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListVse.TransparentColor = System.Drawing.Color.Black
        Me.ImageListVse.Images.SetKeyName(0, "")
        Me.ImageListVse.Images.SetKeyName(1, "")
        Me.ImageListVse.Images.SetKeyName(2, "")
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Image = CType(resources.GetObject("ButtonHelp.Image"), System.Drawing.Image)
        Me.ButtonHelp.Location = New System.Drawing.Point(322, 3)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(52, 50)
        Me.ButtonHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonHelp.TabIndex = 59
        Me.ButtonHelp.TabStop = False
        Me.ToolTipSlovnik.SetToolTip(Me.ButtonHelp, "Nápověda")
        '
        'ImageListHelp
        '
        Me.ImageListHelp.ImageStream = CType(resources.GetObject("ImageListHelp.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListHelp.TransparentColor = System.Drawing.Color.Black
        Me.ImageListHelp.Images.SetKeyName(0, "")
        Me.ImageListHelp.Images.SetKeyName(1, "")
        Me.ImageListHelp.Images.SetKeyName(2, "")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackgroundImage = CType(resources.GetObject("TableLayoutPanel1.BackgroundImage"), System.Drawing.Image)
        Me.TableLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.DataGrid, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 29.02098!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.97902!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(472, 301)
        Me.TableLayoutPanel1.TabIndex = 60
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.03714!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.4244!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.83289!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.38196!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.11936!))
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonHledej, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonHelp, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonPridej, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ButtonVse, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(47, 26)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(378, 56)
        Me.TableLayoutPanel2.TabIndex = 52
        '
        'FormSlovnik
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 301)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 290)
        Me.Name = "FormSlovnik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Slovník"
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonHledej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPridej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonVse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Connection As System.Data.OleDb.OleDbConnection
    Friend WithEvents AdapterSlovicka As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents AdapterLekce As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents ButtonHledej As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPridej As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListHledat As System.Windows.Forms.ImageList
    Friend WithEvents ImageListPridej As System.Windows.Forms.ImageList
    Friend WithEvents ButtonVse As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListVse As System.Windows.Forms.ImageList
    Friend WithEvents ToolTipSlovnik As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonHelp As System.Windows.Forms.PictureBox
    Friend WithEvents ImageListHelp As System.Windows.Forms.ImageList

End Class
