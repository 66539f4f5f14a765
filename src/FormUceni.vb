Imports System.Data.OleDb

Partial Public Class FormUceni
    Inherits System.Windows.Forms.Form

#Region " Proměnné "

    ''' <summary>
    ''' Distinct from OleDbConnection1, which the designer attaches to all four commands of
    ''' AdapterSave. InitializeComponent never assigns this field, so it holds Nothing until other
    ''' code sets it.
    ''' </summary>
    Dim connection As OleDbConnection
    Dim SetZkouseni As DataSet
    Dim pocetZaznamu As Integer
    ''' <summary>
    ''' Items in a VB Collection are indexed from 1.
    ''' </summary>
    Dim nahodnaRadaZaznamu As New Collection
    Dim videlZaznam As New Collection
    ''' <summary>
    ''' Starts at 0, which is below the first valid index of the 1-based collections above, so it
    ''' must be moved into the range 1 to Count before it is used to read either of them.
    ''' </summary>
    Dim aktualniZaznam As Integer = 0
    Dim otazka As Boolean
    Dim otazkaPorad As Boolean
    Dim adresar As String
    Dim velikostSouboruOtazka As Double
    Dim velikostSouboruOdpoved As Double
    Dim kolikOtazku As Integer
    Dim kolikOdpoved As Integer
    Dim reklOtazku As Integer
    Dim reklOdpoved As Integer
    Dim idZvukuAN As String
    Dim idZvukuCES As String
    Dim vypnoutOtazku As Boolean
    Dim vypnoutOdpoved As Boolean
    Dim vypnoutOtazkuText As Boolean
    Dim vypnoutOdpovedText As Boolean
    Dim bezi As Boolean
    Dim nahravaZvukUzivatel As Boolean 'abych věděla, zda se to nahrálo už dříve

    '---------- nadefinování zvuků ----------
    'normální funkce
    Private Declare Function PlayWav Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As String, ByVal hModule As IntPtr, ByVal dwFlags As Integer) As Integer
    ''' <summary>
    ''' The command goes to MCI as text. Any reply is written into lpstrReturnString, which must
    ''' already hold at least uReturnLength characters.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As IntPtr) As Integer

    'MP3 funkce
    Private Declare Function Play Lib "mp3player.dll" Alias "PlayMP3" (ByVal src As String) As Integer
    ''' <summary>
    ''' Play and StopMP are bound to mp3player.dll when first called, not at startup. If Windows
    ''' cannot find that DLL, the call throws DllNotFoundException instead of returning a value.
    ''' </summary>
    Private Declare Function StopMP Lib "mp3player.dll" Alias "StopMP3" () As Integer

#End Region

    ''' <summary>
    ''' Only the three-argument constructor fills this field.
    ''' </summary>
    Dim formUvod As Form

#Region " Konstruktor "

    ''' <summary>
    ''' This constructor leaves formUvod as Nothing, so any code that uses formUvod must allow for
    ''' that.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Width and height are set after InitializeComponent, so they replace the size set in the
    ''' designer instead of being overwritten by it.
    ''' </summary>
    Public Sub New(ByVal formU As System.Windows.Forms.Form, ByVal width As Integer, ByVal height As Integer)
        InitializeComponent()

        formUvod = formU
        ' MinimumSize is 400 by 360, so smaller values are raised to it: a width of 300 yields a
        ' form 400 wide.
        Me.Width = width
        Me.Height = height
    End Sub

#End Region

#Region " Dispose "

    ''' <summary>
    ''' disposing is False when this runs from the finalizer, and then the managed components must
    ''' not be touched. The base call runs in both cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when the designer created no component that needs it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Each image list is loaded from the form's resources with black as the transparent colour.
    ''' These four, like the navigation and playback lists, hold three images each, while
    ''' ImageListOko and ImageListTlampac hold four and ImageListOpakovat holds six.
    ''' </summary>
    Friend WithEvents ImageListSlovnik As System.Windows.Forms.ImageList
    Friend WithEvents ImageListKonec As System.Windows.Forms.ImageList
    Friend WithEvents ImageListHelp As System.Windows.Forms.ImageList
    Friend WithEvents ImageListMenu As System.Windows.Forms.ImageList
    ''' <summary>
    ''' TableLayoutPanel1 fills the form and stacks panels 2 to 6 and 9 in six rows sized 24, 24,
    ''' 15, 15, 11 and 11 percent, so at the designer height of 434 the first row gets about 104
    ''' pixels. Panels 7 and 8 sit side by side inside panel 6.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel

#End Region

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUceni))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelOtazka = New System.Windows.Forms.Label
        Me.LabelOdpoved = New System.Windows.Forms.Label
        Me.LabelKonec = New System.Windows.Forms.Label
        Me.LabelMeziSlovicky = New System.Windows.Forms.Label
        Me.LabelMeziDvojici = New System.Windows.Forms.Label
        Me.TrackBarMeziSlovicky = New System.Windows.Forms.TrackBar
        Me.TrackBarMeziDvojici = New System.Windows.Forms.TrackBar
        Me.ButtonPrvni = New System.Windows.Forms.PictureBox
        Me.ButtonZpet = New System.Windows.Forms.PictureBox
        Me.ButtonVpred = New System.Windows.Forms.PictureBox
        Me.ButtonPosledni = New System.Windows.Forms.PictureBox
        Me.ButtonPrehrat = New System.Windows.Forms.PictureBox
        Me.ButtonSpustit = New System.Windows.Forms.PictureBox
        Me.ButtonRec = New System.Windows.Forms.PictureBox
        Me.ButtonRecPlay = New System.Windows.Forms.PictureBox
        Me.CheckBoxOtazkaText = New System.Windows.Forms.PictureBox
        Me.CheckBoxOtazkaZvuk = New System.Windows.Forms.PictureBox
        Me.ComboBoxOtazka = New System.Windows.Forms.PictureBox
        Me.CheckBoxOdpovedText = New System.Windows.Forms.PictureBox
        Me.CheckBoxOdpovedZvuk = New System.Windows.Forms.PictureBox
        Me.ComboBoxOdpoved = New System.Windows.Forms.PictureBox
        Me.ButtonSlovnik = New System.Windows.Forms.PictureBox
        Me.ButtonHelp = New System.Windows.Forms.PictureBox
        Me.ButtonMenu = New System.Windows.Forms.PictureBox
        Me.ButtonKonec = New System.Windows.Forms.PictureBox
        Me.ImageListPrvni = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListZpet = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListVpred = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListPosledni = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListPrehrat = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListSpust = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListRec = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListPlayRec = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListSlovnik = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListHelp = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListKonec = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListOko = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListTlampac = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListOpakovat = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerPorad = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPrehrat = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUkoncit = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNahrano = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTipUceni = New System.Windows.Forms.ToolTip(Me.components)
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.AdapterSave = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        CType(Me.TrackBarMeziSlovicky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarMeziDvojici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPrvni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonZpet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonVpred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPosledni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPrehrat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonSpustit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonRecPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBoxOtazkaText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBoxOtazkaZvuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxOtazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBoxOdpovedText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckBoxOdpovedZvuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxOdpoved, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonSlovnik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonKonec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel9, 0, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(472, 434)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LabelOtazka, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBoxOtazkaText, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBoxOtazkaZvuk, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ComboBoxOtazka, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LabelOdpoved, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CheckBoxOdpovedText, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.CheckBoxOdpovedZvuk, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ComboBoxOdpoved, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonPrvni, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonZpet, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonVpred, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ButtonPosledni, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LabelKonec, 4, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonPrehrat, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonSpustit, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonRec, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.ButtonRecPlay, 3, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.TabIndex = 4
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel8, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.TabIndex = 5
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TrackBarMeziSlovicky, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LabelMeziSlovicky, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.TabIndex = 6
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.TrackBarMeziDvojici, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.LabelMeziDvojici, 1, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.TabIndex = 7
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.ButtonSlovnik, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.ButtonHelp, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.ButtonMenu, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.ButtonKonec, 3, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.TabIndex = 8
        '
        'LabelOtazka
        '
        Me.LabelOtazka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelOtazka.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelOtazka.Name = "LabelOtazka"
        Me.LabelOtazka.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipUceni.SetToolTip(Me.LabelOtazka, "Levé tlačítko myši mění velikost písma, pravé kurzívu")
        '
        'LabelOdpoved
        '
        Me.LabelOdpoved.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelOdpoved.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelOdpoved.Name = "LabelOdpoved"
        Me.LabelOdpoved.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipUceni.SetToolTip(Me.LabelOdpoved, "Levé tlačítko myši mění velikost písma, pravé kurzívu")
        '
        'LabelKonec
        '
        Me.LabelKonec.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelKonec.AutoSize = True
        Me.LabelKonec.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelKonec.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelKonec.Name = "LabelKonec"
        Me.LabelKonec.Text = "Konec lekce"
        Me.LabelKonec.Visible = False
        '
        'TrackBarMeziSlovicky
        '
        Me.TrackBarMeziSlovicky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBarMeziSlovicky.Name = "TrackBarMeziSlovicky"
        Me.TrackBarMeziSlovicky.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTipUceni.SetToolTip(Me.TrackBarMeziSlovicky, "Mezera mezi otázkou a odpovědí")
        '
        'TrackBarMeziDvojici
        '
        Me.TrackBarMeziDvojici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackBarMeziDvojici.Name = "TrackBarMeziDvojici"
        Me.TrackBarMeziDvojici.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTipUceni.SetToolTip(Me.TrackBarMeziDvojici, "Mezera mezi dvojicemi slovíček")
        '
        'LabelMeziSlovicky
        '
        Me.LabelMeziSlovicky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelMeziSlovicky.Name = "LabelMeziSlovicky"
        Me.LabelMeziSlovicky.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMeziDvojici
        '
        Me.LabelMeziDvojici.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelMeziDvojici.Name = "LabelMeziDvojici"
        Me.LabelMeziDvojici.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonPrvni
        '
        Me.ButtonPrvni.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonPrvni.Image = CType(resources.GetObject("ButtonPrvni.Image"), System.Drawing.Image)
        Me.ButtonPrvni.Name = "ButtonPrvni"
        Me.ButtonPrvni.Size = New System.Drawing.Size(48, 48)
        Me.ButtonPrvni.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonPrvni.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonPrvni, "První slovíčko")
        '
        'ButtonZpet
        '
        Me.ButtonZpet.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonZpet.Image = CType(resources.GetObject("ButtonZpet.Image"), System.Drawing.Image)
        Me.ButtonZpet.Name = "ButtonZpet"
        Me.ButtonZpet.Size = New System.Drawing.Size(48, 48)
        Me.ButtonZpet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonZpet.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonZpet, "Předchozí slovíčko")
        '
        'ButtonVpred
        '
        Me.ButtonVpred.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonVpred.Image = CType(resources.GetObject("ButtonVpred.Image"), System.Drawing.Image)
        Me.ButtonVpred.Name = "ButtonVpred"
        Me.ButtonVpred.Size = New System.Drawing.Size(48, 48)
        Me.ButtonVpred.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonVpred.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonVpred, "Další slovíčko")
        '
        'ButtonPosledni
        '
        Me.ButtonPosledni.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonPosledni.Image = CType(resources.GetObject("ButtonPosledni.Image"), System.Drawing.Image)
        Me.ButtonPosledni.Name = "ButtonPosledni"
        Me.ButtonPosledni.Size = New System.Drawing.Size(48, 48)
        Me.ButtonPosledni.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonPosledni.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonPosledni, "Poslední slovíčko")
        '
        'ButtonPrehrat
        '
        Me.ButtonPrehrat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonPrehrat.Image = CType(resources.GetObject("ButtonPrehrat.Image"), System.Drawing.Image)
        Me.ButtonPrehrat.Name = "ButtonPrehrat"
        Me.ButtonPrehrat.Size = New System.Drawing.Size(48, 48)
        Me.ButtonPrehrat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonPrehrat.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonPrehrat, "Přehrát slovíčko")
        '
        'ButtonSpustit
        '
        Me.ButtonSpustit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonSpustit.Image = CType(resources.GetObject("ButtonSpustit.Image"), System.Drawing.Image)
        Me.ButtonSpustit.Name = "ButtonSpustit"
        Me.ButtonSpustit.Size = New System.Drawing.Size(48, 48)
        Me.ButtonSpustit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonSpustit.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonSpustit, "Spustit / zastavit automatické učení")
        '
        'ButtonRec
        '
        Me.ButtonRec.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonRec.Image = CType(resources.GetObject("ButtonRec.Image"), System.Drawing.Image)
        Me.ButtonRec.Name = "ButtonRec"
        Me.ButtonRec.Size = New System.Drawing.Size(48, 48)
        Me.ButtonRec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonRec.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonRec, "Nahrát svůj hlas / ukončit nahrávání")
        '
        'ButtonRecPlay
        '
        Me.ButtonRecPlay.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonRecPlay.Image = CType(resources.GetObject("ButtonRecPlay.Image"), System.Drawing.Image)
        Me.ButtonRecPlay.Name = "ButtonRecPlay"
        Me.ButtonRecPlay.Size = New System.Drawing.Size(48, 48)
        Me.ButtonRecPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonRecPlay.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonRecPlay, "Přehrát svou nahrávku")
        '
        'CheckBoxOtazkaText
        '
        Me.CheckBoxOtazkaText.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxOtazkaText.Image = CType(resources.GetObject("CheckBoxOtazkaText.Image"), System.Drawing.Image)
        Me.CheckBoxOtazkaText.Name = "CheckBoxOtazkaText"
        Me.CheckBoxOtazkaText.Size = New System.Drawing.Size(48, 48)
        Me.CheckBoxOtazkaText.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CheckBoxOtazkaText.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.CheckBoxOtazkaText, "Zobrazit / skrýt otázku")
        '
        'CheckBoxOtazkaZvuk
        '
        Me.CheckBoxOtazkaZvuk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxOtazkaZvuk.Image = CType(resources.GetObject("CheckBoxOtazkaZvuk.Image"), System.Drawing.Image)
        Me.CheckBoxOtazkaZvuk.Name = "CheckBoxOtazkaZvuk"
        Me.CheckBoxOtazkaZvuk.Size = New System.Drawing.Size(48, 48)
        Me.CheckBoxOtazkaZvuk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CheckBoxOtazkaZvuk.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.CheckBoxOtazkaZvuk, "Zapnout / vypnout zvuk otázky")
        '
        'ComboBoxOtazka
        '
        Me.ComboBoxOtazka.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxOtazka.Image = CType(resources.GetObject("ComboBoxOtazka.Image"), System.Drawing.Image)
        Me.ComboBoxOtazka.Name = "ComboBoxOtazka"
        Me.ComboBoxOtazka.Size = New System.Drawing.Size(48, 48)
        Me.ComboBoxOtazka.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ComboBoxOtazka.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ComboBoxOtazka, "Kolikrát opakovat otázku")
        '
        'CheckBoxOdpovedText
        '
        Me.CheckBoxOdpovedText.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxOdpovedText.Image = CType(resources.GetObject("CheckBoxOdpovedText.Image"), System.Drawing.Image)
        Me.CheckBoxOdpovedText.Name = "CheckBoxOdpovedText"
        Me.CheckBoxOdpovedText.Size = New System.Drawing.Size(48, 48)
        Me.CheckBoxOdpovedText.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CheckBoxOdpovedText.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.CheckBoxOdpovedText, "Zobrazit / skrýt odpověď")
        '
        'CheckBoxOdpovedZvuk
        '
        Me.CheckBoxOdpovedZvuk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxOdpovedZvuk.Image = CType(resources.GetObject("CheckBoxOdpovedZvuk.Image"), System.Drawing.Image)
        Me.CheckBoxOdpovedZvuk.Name = "CheckBoxOdpovedZvuk"
        Me.CheckBoxOdpovedZvuk.Size = New System.Drawing.Size(48, 48)
        Me.CheckBoxOdpovedZvuk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CheckBoxOdpovedZvuk.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.CheckBoxOdpovedZvuk, "Zapnout / vypnout zvuk odpovědi")
        '
        'ComboBoxOdpoved
        '
        Me.ComboBoxOdpoved.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxOdpoved.Image = CType(resources.GetObject("ComboBoxOdpoved.Image"), System.Drawing.Image)
        Me.ComboBoxOdpoved.Name = "ComboBoxOdpoved"
        Me.ComboBoxOdpoved.Size = New System.Drawing.Size(48, 48)
        Me.ComboBoxOdpoved.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ComboBoxOdpoved.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ComboBoxOdpoved, "Kolikrát opakovat odpověď")
        '
        'ButtonSlovnik
        '
        Me.ButtonSlovnik.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonSlovnik.Image = CType(resources.GetObject("ButtonSlovnik.Image"), System.Drawing.Image)
        Me.ButtonSlovnik.Name = "ButtonSlovnik"
        Me.ButtonSlovnik.Size = New System.Drawing.Size(48, 48)
        Me.ButtonSlovnik.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonSlovnik.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonSlovnik, "Slovník")
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonHelp.Image = CType(resources.GetObject("ButtonHelp.Image"), System.Drawing.Image)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(48, 48)
        Me.ButtonHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonHelp.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonHelp, "Nápověda")
        '
        'ButtonMenu
        '
        Me.ButtonMenu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonMenu.Image = CType(resources.GetObject("ButtonMenu.Image"), System.Drawing.Image)
        Me.ButtonMenu.Name = "ButtonMenu"
        Me.ButtonMenu.Size = New System.Drawing.Size(48, 48)
        Me.ButtonMenu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonMenu.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonMenu, "Zpět do hlavní nabídky")
        '
        'ButtonKonec
        '
        Me.ButtonKonec.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonKonec.Image = CType(resources.GetObject("ButtonKonec.Image"), System.Drawing.Image)
        Me.ButtonKonec.Name = "ButtonKonec"
        Me.ButtonKonec.Size = New System.Drawing.Size(48, 48)
        Me.ButtonKonec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ButtonKonec.TabStop = False
        Me.ToolTipUceni.SetToolTip(Me.ButtonKonec, "Konec programu")
        '
        'ImageListPrvni
        '
        Me.ImageListPrvni.ImageStream = CType(resources.GetObject("ImageListPrvni.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPrvni.TransparentColor = System.Drawing.Color.Black
        Me.ImageListPrvni.Images.SetKeyName(0, "")
        Me.ImageListPrvni.Images.SetKeyName(1, "")
        Me.ImageListPrvni.Images.SetKeyName(2, "")
        '
        'ImageListZpet
        '
        Me.ImageListZpet.ImageStream = CType(resources.GetObject("ImageListZpet.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListZpet.TransparentColor = System.Drawing.Color.Black
        Me.ImageListZpet.Images.SetKeyName(0, "")
        Me.ImageListZpet.Images.SetKeyName(1, "")
        Me.ImageListZpet.Images.SetKeyName(2, "")
        '
        'ImageListVpred
        '
        Me.ImageListVpred.ImageStream = CType(resources.GetObject("ImageListVpred.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListVpred.TransparentColor = System.Drawing.Color.Black
        Me.ImageListVpred.Images.SetKeyName(0, "")
        Me.ImageListVpred.Images.SetKeyName(1, "")
        Me.ImageListVpred.Images.SetKeyName(2, "")
        '
        'ImageListPosledni
        '
        Me.ImageListPosledni.ImageStream = CType(resources.GetObject("ImageListPosledni.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPosledni.TransparentColor = System.Drawing.Color.Black
        Me.ImageListPosledni.Images.SetKeyName(0, "")
        Me.ImageListPosledni.Images.SetKeyName(1, "")
        Me.ImageListPosledni.Images.SetKeyName(2, "")
        '
        'ImageListPrehrat
        '
        Me.ImageListPrehrat.ImageStream = CType(resources.GetObject("ImageListPrehrat.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPrehrat.TransparentColor = System.Drawing.Color.Black
        Me.ImageListPrehrat.Images.SetKeyName(0, "")
        Me.ImageListPrehrat.Images.SetKeyName(1, "")
        Me.ImageListPrehrat.Images.SetKeyName(2, "")
        '
        'ImageListSpust
        '
        Me.ImageListSpust.ImageStream = CType(resources.GetObject("ImageListSpust.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSpust.TransparentColor = System.Drawing.Color.Black
        Me.ImageListSpust.Images.SetKeyName(0, "")
        Me.ImageListSpust.Images.SetKeyName(1, "")
        Me.ImageListSpust.Images.SetKeyName(2, "")
        '
        'ImageListRec
        '
        Me.ImageListRec.ImageStream = CType(resources.GetObject("ImageListRec.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListRec.TransparentColor = System.Drawing.Color.Black
        Me.ImageListRec.Images.SetKeyName(0, "")
        Me.ImageListRec.Images.SetKeyName(1, "")
        Me.ImageListRec.Images.SetKeyName(2, "")
        '
        'ImageListPlayRec
        '
        Me.ImageListPlayRec.ImageStream = CType(resources.GetObject("ImageListPlayRec.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPlayRec.TransparentColor = System.Drawing.Color.Black
        Me.ImageListPlayRec.Images.SetKeyName(0, "")
        Me.ImageListPlayRec.Images.SetKeyName(1, "")
        Me.ImageListPlayRec.Images.SetKeyName(2, "")
        '
        'ImageListSlovnik
        '
        Me.ImageListSlovnik.ImageStream = CType(resources.GetObject("ImageListSlovnik.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSlovnik.TransparentColor = System.Drawing.Color.Black
        Me.ImageListSlovnik.Images.SetKeyName(0, "")
        Me.ImageListSlovnik.Images.SetKeyName(1, "")
        Me.ImageListSlovnik.Images.SetKeyName(2, "")
        '
        'ImageListHelp
        '
        Me.ImageListHelp.ImageStream = CType(resources.GetObject("ImageListHelp.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListHelp.TransparentColor = System.Drawing.Color.Black
        Me.ImageListHelp.Images.SetKeyName(0, "")
        Me.ImageListHelp.Images.SetKeyName(1, "")
        Me.ImageListHelp.Images.SetKeyName(2, "")
        '
        'ImageListMenu
        '
        Me.ImageListMenu.ImageStream = CType(resources.GetObject("ImageListMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListMenu.TransparentColor = System.Drawing.Color.Black
        Me.ImageListMenu.Images.SetKeyName(0, "")
        Me.ImageListMenu.Images.SetKeyName(1, "")
        Me.ImageListMenu.Images.SetKeyName(2, "")
        '
        'ImageListKonec
        '
        Me.ImageListKonec.ImageStream = CType(resources.GetObject("ImageListKonec.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListKonec.TransparentColor = System.Drawing.Color.Black
        Me.ImageListKonec.Images.SetKeyName(0, "")
        Me.ImageListKonec.Images.SetKeyName(1, "")
        Me.ImageListKonec.Images.SetKeyName(2, "")
        '
        'ImageListOko
        '
        Me.ImageListOko.ImageStream = CType(resources.GetObject("ImageListOko.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListOko.TransparentColor = System.Drawing.Color.Black
        Me.ImageListOko.Images.SetKeyName(0, "")
        Me.ImageListOko.Images.SetKeyName(1, "")
        Me.ImageListOko.Images.SetKeyName(2, "")
        Me.ImageListOko.Images.SetKeyName(3, "")
        '
        'ImageListTlampac
        '
        Me.ImageListTlampac.ImageStream = CType(resources.GetObject("ImageListTlampac.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTlampac.TransparentColor = System.Drawing.Color.Black
        Me.ImageListTlampac.Images.SetKeyName(0, "")
        Me.ImageListTlampac.Images.SetKeyName(1, "")
        Me.ImageListTlampac.Images.SetKeyName(2, "")
        Me.ImageListTlampac.Images.SetKeyName(3, "")
        '
        'ImageListOpakovat
        '
        Me.ImageListOpakovat.ImageStream = CType(resources.GetObject("ImageListOpakovat.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListOpakovat.TransparentColor = System.Drawing.Color.Black
        Me.ImageListOpakovat.Images.SetKeyName(0, "")
        Me.ImageListOpakovat.Images.SetKeyName(1, "")
        Me.ImageListOpakovat.Images.SetKeyName(2, "")
        Me.ImageListOpakovat.Images.SetKeyName(3, "")
        Me.ImageListOpakovat.Images.SetKeyName(4, "")
        Me.ImageListOpakovat.Images.SetKeyName(5, "")
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DoUcha.mdb"
        '
        'AdapterSave
        '
        Me.AdapterSave.DeleteCommand = Me.OleDbDeleteCommand1
        Me.AdapterSave.InsertCommand = Me.OleDbInsertCommand1
        Me.AdapterSave.SelectCommand = Me.OleDbSelectCommand1
        Me.AdapterSave.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "save", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("id", "id")})})
        Me.AdapterSave.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM save WHERE (id = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO save(id) VALUES (?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("id", System.Data.OleDb.OleDbType.[Integer], 0, "id")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT id FROM save"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE save SET id = ? WHERE (id = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("id", System.Data.OleDb.OleDbType.[Integer], 0, "id"), New System.Data.OleDb.OleDbParameter("Original_id", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "id", System.Data.DataRowVersion.Original, Nothing)})
        '
        'FormUceni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 434)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(400, 360)
        Me.Name = "FormUceni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Učení"
        CType(Me.TrackBarMeziSlovicky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarMeziDvojici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPrvni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonZpet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonVpred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPosledni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPrehrat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonSpustit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonRecPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBoxOtazkaText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBoxOtazkaZvuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxOtazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBoxOdpovedText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckBoxOdpovedZvuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxOdpoved, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonSlovnik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonKonec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Each label sits in the 25 percent column beside its trackbar, which takes the other 75
    ''' percent.
    ''' </summary>
    Friend WithEvents LabelMeziSlovicky As System.Windows.Forms.Label
    Friend WithEvents LabelMeziDvojici As System.Windows.Forms.Label
    ''' <summary>
    ''' Neither trackbar sets Minimum or Maximum in InitializeComponent, so both keep the default
    ''' range of 0 to 10 unless other code changes it.
    ''' </summary>
    Friend WithEvents TrackBarMeziDvojici As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarMeziSlovicky As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Windows Forms timers tick on the UI thread, so their handlers may touch controls directly.
    ''' Interval is in milliseconds.
    ''' </summary>
    Friend WithEvents TimerPorad As System.Windows.Forms.Timer
    ''' <summary>
    ''' InitializeComponent sets neither Interval nor Enabled on any of the four timers, so each
    ''' starts stopped at the default 100 ms until other code starts it.
    ''' </summary>
    Friend WithEvents TimerPrehrat As System.Windows.Forms.Timer
    ''' <summary>
    ''' Calling Update on this adapter sends added, changed and deleted rows through the insert,
    ''' update and delete commands declared below.
    ''' </summary>
    Friend WithEvents AdapterSave As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Through the table mapping, rows read by this query land in a DataTable named save rather
    ''' than the default Table.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' OleDb parameters are positional, so their order must match the question marks: the new id
    ''' comes first, then Original_id. Original_id is read from the row's Original version, so a row
    ''' whose id was edited is matched by its old key, and if no row matches, Update raises
    ''' DBConcurrencyException.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The Jet 4.0 provider runs only in 32-bit processes, and the relative Data Source resolves
    ''' against the current working directory, not necessarily the executable's folder.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Despite the Button, CheckBox and ComboBox names, these controls are all PictureBox. None of
    ''' them has a Checked or selected-item state of its own, so any on or off state has to be kept
    ''' elsewhere.
    ''' </summary>
    Friend WithEvents ButtonPrvni As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonZpet As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonVpred As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPosledni As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonPrehrat As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonRecPlay As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonRec As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxOdpovedText As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxOdpovedZvuk As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxOtazkaText As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxOtazkaZvuk As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonSpustit As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonKonec As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonHelp As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonMenu As System.Windows.Forms.PictureBox
    Friend WithEvents TimerUkoncit As System.Windows.Forms.Timer
    Friend WithEvents TimerNahrano As System.Windows.Forms.Timer
    Friend WithEvents ComboBoxOtazka As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxOdpoved As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Set on both question and answer labels, both trackbars and every PictureBox control, giving
    ''' the only text hint for the image-only controls.
    ''' </summary>
    Friend WithEvents ToolTipUceni As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonSlovnik As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Hidden at start; with AutoSize on and Anchor None it stays centred in the widest, 40 percent
    ''' column of TableLayoutPanel4, after the four navigation controls.
    ''' </summary>
    Friend WithEvents LabelKonec As System.Windows.Forms.Label
    Friend WithEvents ImageListRec As System.Windows.Forms.ImageList
    Friend WithEvents ImageListPlayRec As System.Windows.Forms.ImageList
    Friend WithEvents ImageListPosledni As System.Windows.Forms.ImageList
    Friend WithEvents ImageListZpet As System.Windows.Forms.ImageList
    Friend WithEvents ImageListVpred As System.Windows.Forms.ImageList
    Friend WithEvents ImageListPrvni As System.Windows.Forms.ImageList
    Friend WithEvents ImageListPrehrat As System.Windows.Forms.ImageList
    Friend WithEvents ImageListSpust As System.Windows.Forms.ImageList
    Friend WithEvents ImageListOpakovat As System.Windows.Forms.ImageList
    Friend WithEvents ImageListOko As System.Windows.Forms.ImageList
    Friend WithEvents ImageListTlampac As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Both labels fill their 70 percent column and centre their text, so long text wraps inside
    ''' the cell rather than widening the layout.
    ''' </summary>
    Friend WithEvents LabelOtazka As System.Windows.Forms.Label
    Friend WithEvents LabelOdpoved As System.Windows.Forms.Label

#End Region

End Class
