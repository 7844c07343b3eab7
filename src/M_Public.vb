Imports System.Data.OleDb

Module M_Public

    ''' <summary>
    ''' Set by Pub_ProductKey_Store and Pub_ProductKey_Check; while it is False, Pub_Button_OnOff
    ''' keeps the backup and load menu items disabled.
    ''' </summary>
    Public Pub_ProductFLG As Boolean

    Public Pub_SysName As String

    Public Pub_CurrentPath As String

    Public Pub_NoLensData As String

    ''' <summary>
    ''' Ten search-condition labels in fixed order, from shooting date and time through exposure
    ''' mode.
    ''' </summary>
    Public Pub_SearchConditionName() As String = _
        {"撮影日時", "撮影時間帯", "使用カメラ", "使用レンズ情報", "焦点距離", "F値", "シャッタースピード", "ISO", "露出プログラム", "露出モード"}

    Public Pub_FileLimit As Integer

    Public Pub_InformationViewFLG As Boolean

    Public Pub_DsLensInfo As DataSet

    Public Pub_DsShootInfo As DataSet

    ''' <summary>
    ''' Single connection for the whole program: Func_DBConnect opens it and Func_DBDisConnect
    ''' closes it. Every query helper in Mod_DBAccessUtil uses it, so it must be open before any of
    ''' them runs.
    ''' </summary>
    Public Pub_con As OleDbConnection

    Public Pub_DateFrom As String

    Public Pub_DateTo As String

    Public Pub_FileList() As String

    Public Pub_ExifReadingMode As String

    Public Pub_InfomationURL As String

    Public Pub_DataAllCnt As Integer

    Public Const Pub_Version As String = "1.0.1"

    Public Const Pub_DefaultDataFileName As String = "exifsum.dat"
    Public Const Pub_OptimizeFileName As String = "temp.dat"

    Public Const Pub_GHWidth As Integer = 520
    Public Const Pub_GHHeight As Integer = 200

    Public Const Pub_DefaultChecked As Boolean = True

    Public Const Pub_Extension As String = "jpg"

    Public Const Pub_NothingData As String = "情報無し"

    Public Const Pub_FileLimitTrial As Integer = 300


    Public Const Pub_HelpURL As String = "http://www.shotstats.example/function_top.html"


End Module
