<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnUserPrefProp As Button
    Friend WithEvents BtnUserProp As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents Label10 As Label
    Friend WithEvents CbxShops As ComboBox
    Friend WithEvents LblShopsList As Label
    Friend WithEvents BtnRemoveShop As Button

    ''' <summary>
    ''' These flags are instance fields that start False each time the form is created.
    ''' </summary>
    Private oRbldInsCos As Boolean
    Private oCompany As Boolean
    Private oShop As Boolean
    Private oEnable As Boolean
    ''' <summary>
    ''' Starts as Nothing, so String members called on it before assignment throw
    ''' NullReferenceException.
    ''' </summary>
    Private oGroupType As String

    ''' <summary>
    ''' Starts False, so page loads are not suspended until code sets this.
    ''' </summary>
    Private oSuspend As Boolean 'used to suspend all page loads where data isn't loaded from sql yet

    ''' <summary>
    ''' Declared As Object, so it starts as Nothing and holds any type that is assigned.
    ''' </summary>
    Private oPage As Object 'used in routine to know what page was where on cancel

    Private oCopySublet As ClsSublet 'used in sublet copy

    ''' <summary>
    ''' Declared As Byte, so it holds only 0 to 255 and starts at 0. It cannot hold a negative
    ''' marker such as -1, and with VB's default overflow checks, storing a value above 255 raises
    ''' an OverflowException.
    ''' </summary>
    Private oParentNode As Byte
    ''' <summary>
    ''' Same Byte range as oParentNode: 0 to 255, starting at 0, with no room for a negative value.
    ''' </summary>
    Private oCurrentNode As Byte

    ''' <summary>
    ''' Every PageNLoaded and LoadPageNDone flag starts False, so each page is treated as not yet
    ''' loaded in a new form instance. The flags are per instance, so a second open form keeps its
    ''' own set.
    ''' </summary>
    Private Page1Loaded As Boolean
    Private oPage2Loaded As Boolean
    Private oPage4Loaded As Boolean

    ''' <summary>
    ''' Nothing until a table is assigned, so reading Rows or Columns first throws.
    ''' </summary>
    Private oTestDT As DataTable

    ''' <summary>
    ''' Declared As Object, so a value of any type, or Nothing, is stored without conversion. Code
    ''' that reads it must cope with whatever type was put in.
    ''' </summary>
    Private oInsProfileID As Object
    ''' <summary>
    ''' Declared As Object like oInsProfileID, so its stored type is whatever was last assigned, and
    ''' it starts as Nothing.
    ''' </summary>
    Private oDefaultID As Object

    Private Page7Loaded As Boolean

    Private Page9Loaded As Boolean

    ''' <summary>
    ''' Nothing until a row is assigned. It refers to a row object and does not hold a copy of its
    ''' values.
    ''' </summary>
    Private oSourceDR As DataRow

    ''' <summary>
    ''' Starts False for each new form instance.
    ''' </summary>
    Private oLoading As Boolean

    ''' <summary>
    ''' Starts False, so the related list counts as not loaded until this is set.
    ''' </summary>
    Private oWlLoaded As Boolean

    Private Page16Loaded As Boolean

    ''' <summary>
    ''' Declared As Object, so it starts as Nothing and holds whatever type is assigned, with no
    ''' conversion.
    ''' </summary>
    Private oColLetter As Object

    ''' <summary>
    ''' Starts False in each new form, so fonts count as not loaded until this is set.
    ''' </summary>
    Private oFontsLoaded As Boolean

    ''' <summary>
    ''' Starts as Nothing, not as an empty list, so it must be assigned before items are added or
    ''' counted.
    ''' </summary>
    Private oCatsList As List(Of String)
    ''' <summary>
    ''' Starts as Nothing. Calling a String method such as Trim or Length on it before assignment
    ''' throws NullReferenceException.
    ''' </summary>
    Private oSelCat As String
    ''' <summary>
    ''' Starts as Nothing, with the same rule as oSelCat: assign it before calling String members on
    ''' it.
    ''' </summary>
    Private oSelCode As String

End Class
