' Main window of the program, declared as a partial class alongside the designer code that defines
' InitializeComponent. The constructor builds the controls first, then restores the last open and
' save folders and the window size through DalleRo.Face_Bon.ReadRegistryKey, using section and key
' names. The fields hold resource managers for UI text and component resources, the current image,
' and drag-tracking state for the window and for the picture box. Dispose frees the designer's
' component container before base disposal.
#Region "Imports"
Imports System
Imports System.Resources
Imports System.Reflection
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Nothing is the fallback value here, whereas the size reads below fall back to the form's
        ' current Width and Height.
        OpenFilePath = DalleRo.Face_Bon.ReadRegistryKey("FilePath", "OpenFilePath", Nothing)
        SaveFilePath = DalleRo.Face_Bon.ReadRegistryKey("FilePath", "SaveFilePath", Nothing)
        ' Must run after InitializeComponent, because Width only holds the designer's size once
        ' the controls are built, and that size is the fallback passed in.
        Width = DalleRo.Face_Bon.ReadRegistryKey("UISetting", "WindowWidth", Width)
        Height = DalleRo.Face_Bon.ReadRegistryKey("UISetting", "WindowHeight", Height)
        'Add any initialization after the InitializeComponent() call
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call. During finalization other managed
        ' objects may already be collected, so components is left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Dim components As System.ComponentModel.IContainer
#End Region

#Region " Private Member Declarations "
    Private OpenFilePath As String
    Private SaveFilePath As String
    Private WindowsWidth As String
    Private WindowsHight As String
    Friend CMDOpenFileName As String
    ''' <summary>
    ''' Looks up localized strings in the "Face_BonFreeTrial.UI_Text" resources embedded in this
    ''' form's assembly. Each lookup resolves against the current UI culture.
    ''' </summary>
    Private UIResMgr As New ResourceManager("Face_BonFreeTrial.UI_Text", GetType(MainForm).Module.Assembly) 'UI resource Manager
    ''' <summary>
    ''' Uses the form's own type to find its resource set, which is named after the class.
    ''' </summary>
    Private ComponentResources As New ResourceManager(GetType(MainForm)) 'Component resource Manager
    Private P_image As DalleRo.Face_Bon.T_Image
    ''' <summary>
    ''' Each drag target has a Boolean flag and three Point slots. The window and the picture box
    ''' keep separate sets, so the two drags never share state.
    ''' </summary>
    Private WindowOnDrag As Boolean = False
    Private WindowOnDragP As Point
    Private WindowOnDragP2 As Point
    Private WindowOnDragP3 As Point
    Private PictureBoxOnDrag As Boolean = False
    Private PictureBoxOnDragP As Point
    Private PictureBoxOnDragP2 As Point
    Private PictureBoxOnDragP3 As Point
    ''' <summary>
    ''' Each constant equals pi divided by the number in its name. For example, 3.14159265 / 255 ≈
    ''' 0.01231997, and 3.14159265 / 100 ≈ 0.03141593.
    ''' </summary>
    Const t_Pi_In_255 As Double = 0.012319971190548208
    Const t_Pi_In_275 As Double = 0.011423973285781066
    Const t_Pi_In_295 As Double = 0.010649466622338281
    Const t_Pi_In_100 As Double = 0.031415926535897934

#End Region

#Region "  Controls  "
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents ButtonExit As System.Windows.Forms.Button
    Private WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuRight As System.Windows.Forms.ContextMenu
    Private WithEvents MenuItemLS As System.Windows.Forms.MenuItem
    Private WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Private WithEvents LabelProcess As System.Windows.Forms.Label

    Private WithEvents ProgressBarView As System.Windows.Forms.ProgressBar

    Private WithEvents ButtonApply As System.Windows.Forms.Button

    Private WithEvents PictureBoxThumbnail As System.Windows.Forms.PictureBox


    Friend WithEvents LabelWhiteBalance As System.Windows.Forms.Label

    Friend WithEvents LabelBlurLevel As System.Windows.Forms.Label

    Friend WithEvents LabelSkin As System.Windows.Forms.Label
    Friend WithEvents LabelSharp As System.Windows.Forms.Label
    Friend WithEvents LabelFilter As System.Windows.Forms.Label

    Friend WithEvents LabelResize As System.Windows.Forms.Label

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The main preview picture box. The PictureBoxOnDrag fields above hold the drag state tracked
    ''' for it.
    ''' </summary>
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Private WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Private WithEvents ButtonZoomIn As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Private WithEvents TrackBarSkinLevel As System.Windows.Forms.TrackBar

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
#End Region

End Class
