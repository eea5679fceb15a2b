' A property-grid user control that shows rows in the fgProp grid, with a toolbar utb for view and
' admin commands. prop_Init should run first: it sets file paths, translates the toolbar captions
' once, shows or enables buttons by profile and picks the view mode. Then the prop_Add* functions
' each append a typed row to MuVecProp through m_VEC_AddRow and return its index. prop_End resets
' the update state and draws the grid.
Partial Public Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl

    <System.ComponentModel.Description("Occurs before edit of a cell.")>
    Public Event prop_BeforeEdit As prop_BeforeEditEventHandler
    <System.ComponentModel.Description("Occurs after edit of a cell.")>
    Public Event prop_AfterEdit As prop_AfterEditEventHandler
    <System.ComponentModel.Description("Occurs when clicking on a cell button.")>
    Public Event prop_ButtonClick As prop_ButtonClickEventHandler
    <System.ComponentModel.Description("Occurs after row or col change.")>
    Public Event prop_AfterRowChange As prop_AfterRowChangeEventHandler

    Private Const_IdFreeText As Integer = -99998888
    Private Mi_ColWidth_Outline As Short = 18
    Private Mi_ColWidth_Between As Short = 32
    Private MoNbCols As Integer = -1
    Private MiVec_NB As Short = 0
    Private MiVec_DIM As Short = 0
    Private MbAllowEdit As Boolean = True
    Private MbUpdatingIsTrue As Boolean = False
    Private MbUpdatingIsFalse As Boolean = True
    Private MbKeyCode As Boolean = False
    ''' <summary>
    ''' Set by the first prop_Init so the toolbar captions are translated only once; a second pass
    ''' would feed already translated text back into d_TraduitTexte.
    ''' </summary>
    Private MbCtrlInit_Done As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Function prop_RowExists(ByVal Key As String) As Boolean
        ' Only looks up existing rows; adding rows is left to the prop_Add* functions.
        Return m_VEC_KeyExists(Key)
    End Function
    Public Sub prop_Init(ByVal ViewType As evralixProp_TypeAffichage, ByVal ShowButton_ViewAll As Boolean, ByVal ShowButton_Define As Boolean, Optional ByVal ShowButton_ViewMode As Boolean = True, Optional ByVal ForceToViewMode As evralixProp_ViewMode = evralixProp_ViewMode.Automatic)
        MtDefineView_ControlName = prop_ControlName(ViewType)
        ' The user and config files share the name dsiProp_NomFichier and differ only by folder.
        MtDefineView_DataUserFileName = GtCheminDataUser & dsiProp_NomFichier
        MtDefineView_DataConfigFileName = GtCheminDataConfig & dsiProp_NomFichier

        If MbCtrlInit_Done = False Then
            utb.Tools("ID_DefineView").SharedProps.Caption = d_TraduitTexte(utb.Tools("ID_DefineView").SharedProps.Caption)
            utb.Tools("ID_ShowAll").SharedProps.Caption = d_TraduitTexte(utb.Tools("ID_ShowAll").SharedProps.Caption)
            utb.Tools("ID_View1").SharedProps.Caption = d_TraduitTexte(utb.Tools("ID_View1").SharedProps.Caption)
            utb.Tools("ID_View1T").SharedProps.Caption = d_TraduitTexte(utb.Tools("ID_View1T").SharedProps.Caption)
            utb.Tools("ID_View2").SharedProps.Caption = d_TraduitTexte(utb.Tools("ID_View2").SharedProps.Caption)
            utb.Tools("ID_ViewAuto").SharedProps.Caption = d_TraduitTexte(utb.Tools("ID_ViewAuto").SharedProps.Caption)
        End If
        MbCtrlInit_Done = True

        Mi_RowHeight_BeforeTitle = 10
        Mi_RowHeight_AfterTitle = 6
        ' Heights come from the first row's displayed height, for example 20 gives 25 for property
        ' rows and 26 for titles; with no rows, the previous heights stay in place.
        If fgProp.Rows.Count > 0 Then
            Mi_RowHeight_Props = CShort(fgProp.Rows(0).HeightDisplay + 5)
            Mi_RowHeight_Title = CShort(Mi_RowHeight_Props + 1)
        End If

        ' Making the border colour match the background hides the cell borders.
        fgProp.Styles.Normal.Border.Color = fgProp.BackColor

        ' A requested button is enabled only for the "Admin" profile and otherwise stays visible
        ' but greyed; an unrequested one is both disabled and hidden.
        If ShowButton_Define Then
            If GtProfil = "Admin" Then
                utb.Tools("ID_DefineView").SharedProps.Enabled = True
            Else
                utb.Tools("ID_DefineView").SharedProps.Enabled = False
            End If
        Else
            utb.Tools("ID_DefineView").SharedProps.Enabled = False
            utb.Tools("ID_DefineView").SharedProps.Visible = False
        End If
        If ShowButton_ViewAll Then
            If GtProfil = "Admin" Then
                utb.Tools("ID_ShowAll").SharedProps.Enabled = True
            Else
                utb.Tools("ID_ShowAll").SharedProps.Enabled = False
            End If
        Else
            utb.Tools("ID_ShowAll").SharedProps.Enabled = False
            utb.Tools("ID_ShowAll").SharedProps.Visible = False
        End If

        utb.Tools("ID_View1").SharedProps.Visible = ShowButton_ViewMode
        utb.Tools("ID_View1T").SharedProps.Visible = ShowButton_ViewMode
        utb.Tools("ID_View2").SharedProps.Visible = ShowButton_ViewMode
        utb.Tools("ID_ViewAuto").SharedProps.Visible = ShowButton_ViewMode

        ' The popup is usable only if it would offer at least one command: define, show all, or
        ' the view-mode choices.
        If utb.Tools("ID_DefineView").SharedProps.Enabled _
                Or utb.Tools("ID_ShowAll").SharedProps.Enabled _
                Or utb.Tools("ID_ViewAuto").SharedProps.Visible Then
            utb.Tools("ID_Popup").SharedProps.Enabled = True
        Else
            utb.Tools("ID_Popup").SharedProps.Enabled = False
        End If

        If ForceToViewMode = evralixProp_ViewMode.Automatic Then
            ' Automatic is replaced by the stored setting, read as a byte and cast to the enum; a
            ' non-numeric flag would make CByte throw.
            ForceToViewMode = CType(CByte(ReadFlag("S_Log_TypePropertyGrid")), evralixProp_ViewMode)
        End If
        ' The second argument is False here; its effect is decided inside m_ViewMode_Set.
        m_ViewMode_Set(ForceToViewMode, False)
    End Sub
    Public Sub prop_End()
        ' Clearing the counter and flag ends any batch update before the grid is redrawn.
        MiUpdateCount = 0
        MbUpdatingIsFalse = True
        m_Show_Grid(255)
    End Sub
    Public Function prop_AddAlphanumeric(ByVal Caption As String, ByVal Key As String, Optional ByVal ima As Image = Nothing, Optional ByVal Value As String = "", Optional ByVal Taille As Byte = 0) As Integer
        ' Duplicate keys are caught only when GbVisualBasic is set, by halting at Stop; otherwise
        ' a duplicate row is added without a check.
        If GbVisualBasic Then
            If m_VEC_KeyExists(Key) Then Stop
        End If

        ' The lines below write to MuVecProp(MiVec_NB), so they rely on m_VEC_AddRow leaving
        ' MiVec_NB on the new row.
        m_VEC_AddRow(Key, Caption, ima)
        MuVecProp(MiVec_NB).TypeProp = Enum_TypeProp.Prop_Alpha
        ' InfoA keeps the maximum length as text, and 0 means no limit; for example, Taille 3
        ' turns "ABCDE" into "ABC".
        MuVecProp(MiVec_NB).InfoA = CStr(Taille)
        If Taille > 0 Then
            MuVecProp(MiVec_NB).Value = Strings.Left(Value, Taille)
        Else
            MuVecProp(MiVec_NB).Value = Value
        End If
        Return MiVec_NB
    End Function
    Public Function prop_AddBoolean(ByVal Caption As String, ByVal Key As String, Optional ByVal ima As Image = Nothing, Optional ByVal Value As Boolean = False) As Integer
        If GbVisualBasic Then
            If m_VEC_KeyExists(Key) Then Stop
        End If

        m_VEC_AddRow(Key, Caption, ima)
        MuVecProp(MiVec_NB).TypeProp = Enum_TypeProp.Prop_Boolean
        ' Booleans are stored as text, "-1" for True (the numeric value Visual Basic gives True)
        ' and "0" for False.
        If Value Then
            MuVecProp(MiVec_NB).Value = "-1"
        Else
            MuVecProp(MiVec_NB).Value = "0"
        End If
        Return MiVec_NB
    End Function
End Class
