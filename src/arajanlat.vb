' A Windows Forms form whose designer half declares the controls: combo boxes, text boxes and
' labels, two DataGridViews, buttons, picture boxes, panels, split containers, a tab control, and
' a print document with its print and preview dialogs. It also holds the form's own state fields:
' three integer totals, Boolean flags, a page-count field, a settings object and a string. The
' constructor builds the controls through InitializeComponent and then, only when running on Mono,
' swaps in a custom print controller. Dispose releases the designer's component container before
' handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arajanlat
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these controls WithEvents lets methods attach to their events with Handles
    ''' clauses. Assigning a new control to one of these fields moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents UgyfelidC As System.Windows.Forms.ComboBox
    Friend WithEvents FaxL As System.Windows.Forms.Label
    Friend WithEvents TelefonL As System.Windows.Forms.Label
    Friend WithEvents EmailL As System.Windows.Forms.Label
    Friend WithEvents KapcsolatL As System.Windows.Forms.Label
    Friend WithEvents CégjegyzékL As System.Windows.Forms.Label
    Friend WithEvents AdoszamL As System.Windows.Forms.Label
    Friend WithEvents CimL As System.Windows.Forms.Label
    Friend WithEvents CegnevL As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ExportalasB As System.Windows.Forms.Button
    Friend WithEvents NyomtatasB As System.Windows.Forms.Button
    Friend WithEvents MentesG As System.Windows.Forms.Button
    Friend WithEvents ProjekttorleseB As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As Label
    Friend WithEvents ProjektC As ComboBox
    Friend WithEvents ProjektidC As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents EpuletT As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents MegjegyzesT As TextBox
    Friend WithEvents ProjektceljaT As TextBox
    Friend WithEvents LeirasT As TextBox
    Friend WithEvents EpuletCimT As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents FaxT As TextBox
    Friend WithEvents TelefonT As TextBox
    Friend WithEvents EmailT As TextBox
    Friend WithEvents KapcsolatT As TextBox
    ''' <summary>
    ''' The constructor may replace this document's PrintController. It must already exist by then,
    ''' so InitializeComponent has to create it.
    ''' </summary>
    Friend WithEvents pd As System.Drawing.Printing.PrintDocument
    Friend WithEvents pdg As PrintDialog
    Friend WithEvents Label10 As Label
    Friend WithEvents CimT As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents CegjegyzekT As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents AdoszamT As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents UgyfelmentesG As Button
    Friend WithEvents UgyfeltorlesG As Button
    Friend WithEvents UgyfelC As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents TabPage1 As TabPage
    ''' <summary>
    ''' This preview dialog and pdg above are separate dialogs. Both work with a PrintDocument such
    ''' as pd.
    ''' </summary>
    Friend WithEvents pre As PrintPreviewDialog
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents SplitContainer4 As SplitContainer
    Friend WithEvents AfaT As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents OsszesfeluletT As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' This grid and FoliaarakD below are two independent DataGridView instances. Nothing in this
    ''' file links their contents.
    ''' </summary>
    Friend WithEvents FoliarakideigD As DataGridView
    Friend WithEvents TorlesG As Button
    Friend WithEvents FoliaarakD As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents ArakszergeszteseB As Button
    Friend WithEvents HozzaadG As Button
    Friend WithEvents ElzaroanyagT As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents KiszallasT As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents AllvanyT As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents EszkozT As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label38 As Label
    Friend WithEvents EgyebT As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents HetvegeT As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents AlpinT As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents FeluletT As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents EjszakaT As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ElzarasT As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents RagasztasT As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents EltavolitasT As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents BruttoL As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents NettoL As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents EgyebbruttoL As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents EgyebnettoL As Label
    Friend WithEvents Label48 As Label

    ''' <summary>
    ''' Dim at class level declares a Private field. Here it starts as False.
    ''' </summary>
    Dim frissites As Boolean = False
    ''' <summary>
    ''' These three Integer totals start at 0 until code assigns them. Because they are Integer,
    ''' they cannot hold fractional amounts.
    ''' </summary>
    Private osszkoltseg As Integer
    Private munkakoltseg As Integer
    Private egyebkoltseg As Integer
    ''' <summary>
    ''' Both flags start as True, unlike frissites, which starts as False.
    ''' </summary>
    Private feltolt As Boolean = True
    Private letolt As Boolean = True
    ''' <summary>
    ''' Starts at 3, not 0, before any code changes it.
    ''' </summary>
    Private oldalszam As Integer = 3
    ''' <summary>
    ''' Field initializers run after the implicit base constructor call and before the rest of Sub
    ''' New. This settings object therefore exists before InitializeComponent creates any control.
    ''' </summary>
    Private beallitasok As ClassBeallitasok = New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile)
    ''' <summary>
    ''' Holds Nothing until a value is assigned.
    ''' </summary>
    Private sqlu As String

    ''' <summary>
    ''' InitializeComponent must come first because it creates pd. Touching pd.PrintController any
    ''' earlier would dereference Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Type.GetType returns Nothing unless a type named Mono.Runtime can be loaded, which
        ' happens on the Mono runtime. Elsewhere pd keeps its default print controller.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then pd.PrintController = New KepesNyomtatas()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is left untouched. When components is Nothing, the designer created no container, so
            ' there is nothing to release.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on so the base form releases its own resources in the matching
            ' mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
