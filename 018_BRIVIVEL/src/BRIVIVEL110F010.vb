' Designer half of a search form built on BRIVIVEL000F010. It declares the child controls, the
' grid columns and the text fragments that can be joined into SQL-style filter and sort
' expressions over disease-master columns. It also holds the CSV file name and header, and the
' fields that keep a search's state: several DataTables, the search mode, a return list and the
' owner form. Dispose frees the designer's component container before passing control to the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRIVIVEL110F010
    Inherits BRIVIVEL000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' Components are released only on the explicit disposing path, and only if the
            ' designer created a container; otherwise the field stays Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last, so the base form tears down after this form's own components are gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These three options use the TELREMEX.BT_RadioButton type, while rdo055 and rdo056 below are
    ''' standard RadioButton controls.
    ''' </summary>
    Friend WithEvents rdo049BRIVIVEL110F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo050BRIVIVEL110F010 As TELREMEX.BT_RadioButton
    Friend WithEvents rdo051BRIVIVEL110F010 As TELREMEX.BT_RadioButton
    Friend WithEvents lbl052BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents txt053BRIVIVEL110F010 As TELREMEX.BT_TextBox
    Friend WithEvents grp054BRIVIVEL110F010 As System.Windows.Forms.GroupBox
    Friend WithEvents rdo055BRIVIVEL110F010 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo056BRIVIVEL110F010 As System.Windows.Forms.RadioButton
    Friend WithEvents btn057BRIVIVEL110F010 As System.Windows.Forms.Button
    Friend WithEvents lbl058BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents dgv059BRIVIVEL110F010 As System.Windows.Forms.DataGridView
    Friend WithEvents lbl060BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents lbl061BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents lbl062BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents lbl063BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents lbl064BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents lbl065BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents lbl066BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents lbl067BRIVIVEL110F010 As System.Windows.Forms.Label
    Friend WithEvents dgv068BRIVIVEL110F010 As System.Windows.Forms.DataGridView
    Friend WithEvents btn069BRIVIVEL110F010 As System.Windows.Forms.Button
    Friend WithEvents btn070BRIVIVEL110F010 As System.Windows.Forms.Button
    ''' <summary>
    ''' Columns c01035BRIVIVEL110F010, c01036BRIVIVEL110F010, c02046BRIVIVEL110F010 and c05059BRIVIVEL110F010 are also
    ''' referenced by name through the C_ constants. Renaming them in the designer requires changing
    ''' those constants too.
    ''' </summary>
    Friend WithEvents c01036BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Thirteen column fields share the middle digits 059 and two share 068. Of all the columns,
    ''' only c05059 is a button column.
    ''' </summary>
    Friend WithEvents c02036BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03036BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01035BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02035BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01046BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02046BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c03059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c04059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Being a DataGridViewButtonColumn, its cells render as buttons rather than editable text, yet
    ''' C_MNG_NO refers to it by name like the text columns.
    ''' </summary>
    Friend WithEvents c05059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents c06059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c07059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c08059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c09059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13059BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c02068BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c01068BRIVIVEL110F010 As System.Windows.Forms.DataGridViewTextBoxColumn

    'このフォームにはマルチのフォームからくる共通項目と
    'シングルのフォームからの共通項目の2種類がある
    Private Const WILDCARDCHAR = "%"
    ''' <summary>
    ''' AND and OR carry a space on each side, so joining two conditions cannot merge tokens.
    ''' </summary>
    Private Const ANDENZAN = " AND "
    Private Const ORENZAN = " OR "
    Private Const C_L_GRP_CD As String = "c01035BRIVIVEL110F010"   '大分類コード
    Private Const C_S_GRP_CD As String = "c01036BRIVIVEL110F010"    '小分類コード
    Private Const C_SPT_WORD_CD As String = "c02046BRIVIVEL110F010"
    ''' <summary>
    ''' This names c05059BRIVIVEL110F010, which is declared as a DataGridViewButtonColumn, not a text
    ''' column.
    ''' </summary>
    Private Const C_MNG_NO As String = "c05059BRIVIVEL110F010"
    ''' <summary>
    ''' Example: STARTSQL &amp; DSP_GRP1_FLG &amp; ORENZAN &amp; DSP_GRP2_FLG &amp; ENDSQL gives "(
    ''' DSP_GRP1_FLG &lt;&gt; 0 OR DSP_GRP2_FLG &lt;&gt; 0 )".
    ''' </summary>
    Private Const STARTSQL = "( "
    Private Const ENDSQL = " )"
    ''' <summary>
    ''' The five display-group conditions test for any nonzero value, not for 1 specifically.
    ''' </summary>
    Private Const DSP_GRP1_FLG As String = "DSP_GRP1_FLG <> 0"
    Private Const DSP_GRP2_FLG As String = "DSP_GRP2_FLG <> 0"
    Private Const DSP_GRP3_FLG As String = "DSP_GRP3_FLG <> 0"
    Private Const DSP_GRP4_FLG As String = "DSP_GRP4_FLG <> 0"
    Private Const DSP_GRP5_FLG As String = "DSP_GRP5_FLG <> 0"
    ''' <summary>
    ''' Opposite sense to the group flags: this condition is true only when the flag equals zero.
    ''' </summary>
    Private Const NONDSP_FLG As String = "NONDSP_FLG = 0"
    ''' <summary>
    ''' The division values are single-quoted literals already, so these two conditions need no
    ''' further quoting.
    ''' </summary>
    Private Const MNG_DIV_F As String = "MNG_DIV = 'F'"
    Private Const MNG_DIV_U As String = "MNG_DIV = 'U'"
    ''' <summary>
    ''' Each LIKE fragment ends in a space and expects a pattern literal appended after it, which
    ''' can contain WILDCARDCHAR.
    ''' </summary>
    Private Const ICD10_CD As String = " ICD10_CD LIKE "
    Private Const DISEASE_KNM As String = " DISEASE_KNM LIKE "
    Private Const DISEASE_NM As String = " DISEASE_NM LIKE "
    Private Const ABBREVIATION As String = " ABBREVIATION LIKE "
    Private Const HSP_DISEASE_CD As String = " HSP_DISEASE_CD LIKE "
    ''' <summary>
    ''' The filter matches MNG_NO_STR, while ORDER_MNG_NO sorts on MNG_NO. Matching and ordering
    ''' therefore use different columns.
    ''' </summary>
    Private Const MNG_NO As String = " MNG_NO_STR LIKE "
    Private Const RECEIPT_CD As String = " RECEIPT_CD LIKE "
    ''' <summary>
    ''' The ORDER_ fragments are bare padded column names without LIKE, for use in sort expressions.
    ''' </summary>
    Private Const ORDER_ICD10_CD As String = " ICD10_CD "
    Private Const ORDER_DISEASE_KNM As String = " DISEASE_KNM "
    Private Const ORDER_DISEASE_NM As String = " DISEASE_NM "
    Private Const ORDER_ABBREVIATION As String = " ABBREVIATION "
    Private Const ORDER_HSP_DISEASE_CD As String = " HSP_DISEASE_CD "
    Private Const ORDER_MNG_NO As String = " MNG_NO "
    Private Const ORDER_RECEIPT_CD As String = " RECEIPT_CD "
    Private Const CST_MSG_EXEC_CSV As String = "CSV出力実行中です。"
    Private Const PLUS as String = "+"
    Private Const ICD_NM As String = "PLURAL_ICD_CANDIDATE_NM"
    Private Const ICD_CD As String = "PLURAL_ICD_CANDIDATE_CD"
    Private Const Man As String = "男性"
    Private Const Woman As String = "女性"
    Private Const ACC_Gen as String = "C10"
    Private pbExclusive As Boolean
#Region "  定数  "
    Private Const CST_INT_ZERO As Integer = 0
    Private Const CST_STR_COMMA As String = ","
    Private Const CST_STR_UNDERBAR As String = "_"
    Private Const CST_CSV_TITLE_DATA As String = "病名マスタ(病名検索).CSV"
    ''' <summary>
    ''' The line continuations join into one string of 17 comma-separated column titles with no
    ''' trailing comma. Any CSV row must use the same column order.
    ''' </summary>
    Private Const CST_CSV_HEADER As String = "管理記号,管理番号,院内病名コード,ＩＣＤ１０," & _
                                             "大分類コード,中分類コード,小分類コード," & _
                                             "病名表記,病名表記カナ,レセ電算コード," & _
                                             "非表示フラグ,表示分類フラグ１,表示分類フラグ２,表示分類フラグ３,表示分類フラグ４,表示分類フラグ５," & _
                                             "略称"
    ''' <summary>
    ''' Nothing until assigned; nothing in this part of the class sets it.
    ''' </summary>
    Private csvItemCommon As String()
#End Region

#Region "  メンバー変数  "

    Private _Ctl1 As Control
    Private _MNG_DIV As String
    ''' <summary>
    ''' An Integer, so it starts at 0 rather than Nothing.
    ''' </summary>
    Private _MNG_NO As Integer
    ''' <summary>
    ''' DictionaryEntry is a structure, so this field is never Nothing; its Key and Value start as
    ''' Nothing.
    ''' </summary>
    Private _MTM_DISEASEOneRec As DictionaryEntry
    Private _OwnerCtl As String
    Private _PGender As String
    Private iGender As Integer
    Private _PJapanese As TELREMEX.clsConst.Enum_OverWrite
    Private _PDisease_nm As String

    ''' <summary>
    ''' Holds the form's return status, of the frmBase.Enum_FormReturn type.
    ''' </summary>
    Private fret As TELREMEX.frmBase.Enum_FormReturn     'Returnのステータス
    Private OwnerForm As TELREMEX.frmBase
    Private cliGridSort As clsGridSort
    Private cliGridStyle As clsGridStyle
    Private cliBmp As TELREMEX.clsBmp

    ''' <summary>
    ''' All six DataTables start as Nothing, so code must assign each one before reading its rows.
    ''' </summary>
    Private DataMTM_DISEASE As DataTable                    '病名マスタ
    Private DataMTM_DISEASE_SE As DataTable                 'anyというかselect
    Private DataMTM_DISEASE_CH As DataTable                 '大分類、小分類を引っ張るときに使う
    Private DataMTM_DISEASE_S_GRP As DataTable              '大分類、小分類を表示するときに使う
    Private DataMTM_DISEASE_DIV_DSP_ITM As DataTable        '表示分類
    Private DataMTM_DISEASE_FROM_INDEX_WORD As DataTable    '索引語から来た時に使用

    Private SearchMode As Enum_Mode
    ''' <summary>
    ''' An untyped ArrayList, so its elements come back as Object and must be cast by the reader.
    ''' </summary>
    Private Returnsar As ArrayList

    Private cliCom As clsCom

    ''' <summary>
    ''' Starts False when the form is constructed.
    ''' </summary>
    Private Shown_Flg As Boolean                            '一度だけshownを通すためのフラグ

    ''' <summary>
    ''' Starts False, meaning no major category has been chosen.
    ''' </summary>
    Private pbGrpSelected As Boolean     '大分類の選択の有無

#End Region

End Class
