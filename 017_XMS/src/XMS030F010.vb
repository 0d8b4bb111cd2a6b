' Declares a designer-generated partial form extending XMS000F010, holding six label controls plus
' private fields for a key string, a list of clsXMS030F010 objects and a detail data table.
Imports XCM.XCM001.ExitCode


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XMS030F010
    Inherits XMS000F010

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these labels WithEvents lets handlers in any part of this partial class subscribe
    ''' through a Handles clause.
    ''' </summary>
    Friend WithEvents lbl303XMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl299XMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl295XMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl291XMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl287XMS030F010 As System.Windows.Forms.Label
    Friend WithEvents lbl283XMS030F010 As System.Windows.Forms.Label

    Private BackKeyCd As String

    Private cliFlag As List(Of clsXMS030F010)

#Region "プロパティの定義"

    ''' <summary>
    ''' 明細データのデータテーブル
    ''' </summary>
    Private m_meisaiDt As DataTable
#End Region

End Class
