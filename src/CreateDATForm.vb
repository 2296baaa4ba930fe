' Declares the form's control fields, its construction and teardown, and four pieces of form-level
' state shared by every method of the class. The constructor must run the base constructor and
' then InitializeComponent before any control field is used, since each field stays Nothing until
' then. Dispose releases the component container only on an explicit dispose, and always passes on
' to the base form afterwards. The fields dbpath and ssnFile are Public, so code outside the form
' can assign them.
Option Strict Off
Option Explicit On 

Imports ADODB

Partial Public Class CreateDATForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New() must come first. VB runs the field initializers, such as the one that creates
    ''' ds, right after it and before InitializeComponent, so ds already exists while the controls
    ''' are being built.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True only for an explicit Dispose call. When the finalizer calls with False,
    ''' other managed objects may already be finalized, so components is left alone. The base call
    ''' runs in both cases so the form's window and child controls are still released.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' This container is released by Dispose. It may be Nothing, which is why Dispose checks it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. If one of these
    ''' fields is assigned a new object, those handlers move to the new object. Friend access
    ''' exposes the controls to the whole assembly, not only to this class.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LeagueBox As System.Windows.Forms.ComboBox
    Friend WithEvents DivisionBox As System.Windows.Forms.ComboBox
    Friend WithEvents TeamBox As System.Windows.Forms.ComboBox
    Friend WithEvents SelectLeagueButton As System.Windows.Forms.Button
    Friend WithEvents SelectDivisionButton As System.Windows.Forms.Button
    Friend WithEvents SelectTeamButton As System.Windows.Forms.Button
    Friend WithEvents DataListView As System.Windows.Forms.ListView
    Friend WithEvents ScoresRadio As System.Windows.Forms.RadioButton
    Friend WithEvents BattingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PitchingRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents ProgressLabel As System.Windows.Forms.Label
    Friend WithEvents TeamsListView As System.Windows.Forms.ListView
    Friend WithEvents DATDisplayBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DATNameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AvailableBattersList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ReserveList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BenchList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PitchersList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartersList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MakeReservePlayerButton As System.Windows.Forms.Button
    Friend WithEvents PlacePitcherButton As System.Windows.Forms.Button
    Friend WithEvents BenchBatterButton As System.Windows.Forms.Button
    Friend WithEvents MakeBatterStarterButton As System.Windows.Forms.Button
    Friend WithEvents AvailablePitchersList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ReturnReserveButton As System.Windows.Forms.Button
    Friend WithEvents MoveReserveDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveReserveUpButton As System.Windows.Forms.Button
    Friend WithEvents ReturnBenchButton As System.Windows.Forms.Button
    Friend WithEvents MoveBenchDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveBenchUpButton As System.Windows.Forms.Button
    Friend WithEvents ReturnPitcherButton As System.Windows.Forms.Button
    Friend WithEvents MovePitcherDownButton As System.Windows.Forms.Button
    Friend WithEvents MovePitcherUpButton As System.Windows.Forms.Button
    Friend WithEvents ReturnStarterButton As System.Windows.Forms.Button
    Friend WithEvents MoveStarterDownButton As System.Windows.Forms.Button
    Friend WithEvents MoveStarterUpButton As System.Windows.Forms.Button
    Friend WithEvents AvailablePlayersTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents StarterMaxLabel As System.Windows.Forms.Label
    Friend WithEvents StarterTotalLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PitcherMaxLabel As System.Windows.Forms.Label
    Friend WithEvents PitcherTotalLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MaxBenchLabel As System.Windows.Forms.Label
    Friend WithEvents TotalBenchLabel As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ParkEffectBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BallparkPicture As System.Windows.Forms.PictureBox
    Friend WithEvents OpenParkLabel As System.Windows.Forms.Label
    Friend WithEvents TeamDivisionBox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TeamLeagueBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ColorComboBox As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These two are Labels, not Buttons. They raise Click, but they can't take focus or be pressed
    ''' from the keyboard the way a Button can.
    ''' </summary>
    Friend WithEvents ClearPictureButton As System.Windows.Forms.Label
    Friend WithEvents OpenPictureButton As System.Windows.Forms.Label
    Friend WithEvents OpenPictureDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UseDHCheck As System.Windows.Forms.CheckBox
    Friend WithEvents NotesBox As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents YearBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents FieldingRadio As System.Windows.Forms.RadioButton
#End Region

    ''' <summary>
    ''' This DataSet is created once per form instance and lives as long as the form does. Every
    ''' method of the class reads and fills the same instance.
    ''' </summary>
    Dim ds As New System.Data.DataSet()
    ''' <summary>
    ''' It has no initializer, so it stays Nothing until code outside the form assigns it. Any
    ''' method that reads it relies on that assignment having happened first.
    ''' </summary>
    Public dbpath As String
    ''' <summary>
    ''' It is private to the form and, unlike dbpath, is given a starting value when the form is
    ''' constructed.
    ''' </summary>
    Dim picturePath As String = ""
    ''' <summary>
    ''' It is Public like dbpath, but it is initialized when the form is constructed rather than
    ''' left as Nothing.
    ''' </summary>
    Public ssnFile As String = ""
End Class
