Imports System.Data.OleDb

Partial Public Class FormUceni
    Inherits System.Windows.Forms.Form

#Region " Proměnné "

    Dim connection As OleDbConnection
    Dim SetZkouseni As DataSet
    Dim pocetZaznamu As Integer
    ''' <summary>
    ''' Items in a VB Collection are indexed from 1.
    ''' </summary>
    Dim nahodnaRadaZaznamu As New Collection
    Dim videlZaznam As New Collection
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
    Dim typ As Type 'potřebuju to ke zjištění typu
    Dim komDBNullAng As String
    Dim komDBNullCes As String

    '---------- nadefinování zvuků ----------
    'normální funkce
    Private Declare Function PlayWav Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As String, ByVal hModule As Long, ByVal dwFlags As Long) As Long
    ''' <summary>
    ''' The command goes to MCI as text. Any reply is written into lpstrReturnString, which must
    ''' already hold at least uReturnLength characters.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Long, ByVal hwndCallback As Long) As Long

    'MP3 funkce
    Private Declare Function Play Lib "mp3player.dll" Alias "PlayMP3" (ByVal src As String) As Integer
    Private Declare Function StopMP Lib "mp3player.dll" Alias "StopMP3" () As Integer

#End Region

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

    Friend WithEvents ImageListSlovnik As System.Windows.Forms.ImageList
    Friend WithEvents ImageListKonec As System.Windows.Forms.ImageList
    Friend WithEvents ImageListHelp As System.Windows.Forms.ImageList
    Friend WithEvents ImageListMenu As System.Windows.Forms.ImageList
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

    Friend WithEvents LabelMeziSlovicky As System.Windows.Forms.Label
    Friend WithEvents LabelMeziDvojici As System.Windows.Forms.Label
    Friend WithEvents TrackBarMeziDvojici As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarMeziSlovicky As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Windows Forms timers tick on the UI thread, so their handlers may touch controls directly.
    ''' Interval is in milliseconds.
    ''' </summary>
    Friend WithEvents TimerPorad As System.Windows.Forms.Timer
    Friend WithEvents TimerPrehrat As System.Windows.Forms.Timer
    ''' <summary>
    ''' Calling Update on this adapter sends added, changed and deleted rows through the insert,
    ''' update and delete commands declared below.
    ''' </summary>
    Friend WithEvents AdapterSave As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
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
    Friend WithEvents ToolTipUceni As System.Windows.Forms.ToolTip
    Friend WithEvents ButtonSlovnik As System.Windows.Forms.PictureBox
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
    Friend WithEvents LabelOtazka As System.Windows.Forms.Label
    Friend WithEvents LabelOdpoved As System.Windows.Forms.Label

#End Region

End Class
