' Bundles key values in public fields, with no methods or validation.
Option Strict Off
Option Explicit On

Public Class datMRP050E010_Key
    Public datPATIENT_NO As String = Nothing        '患者番号
    ''' <summary>
    ''' Unset integers read as zero, while the strings stay Nothing.
    ''' </summary>
    Public datHSP_NO As Integer                     '入院回数番号
    Public datCH_NO As Integer                      '例案ページ番号

    Public datFIXED_CD As String = Nothing          'リンク項目
End Class
