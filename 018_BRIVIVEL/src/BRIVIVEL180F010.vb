Imports TELREMEX

''' <summary>
''' BRIVIVEL180F010 - Información de Paciente
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BRIVIVEL180F010
    Inherits BRIVIVEL000F030

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    '**************************
    '* Definición de Nombres
    '**************************
#Region "Defniciones"
    ''' <summary>
    ''' Each constant is spelled exactly as the class name of one of the lookup forms declared
    ''' below. A string does not follow a rename, so change the constant by hand if a form class is
    ''' renamed.
    ''' </summary>
    Private Const CST_BRIVIVEL010F010 As String = "BRIVIVEL010F010"
    Private Const CST_BRIVIVEL090F010 As String = "BRIVIVEL090F010"
    Private Const CST_BRIVIVEL110F010 As String = "BRIVIVEL110F010"
#End Region

    '**************************
    '* Definición de Variables
    '**************************
#Region "Variables"

    Private _frm As frmBase

    'Clases
    Private cliLORRIRIA_CH As clsLORRIRIA_CH
    Private cliMTM_ADDRESS As clsMTM_ADDRESS
    Private cliMTM_DEATH_LCT As clsMTM_DEATH_LCT

    'Formularios de consulta
    Private frmBRIVIVEL010F010 As BRIVIVEL010F010
    Private frmBRIVIVEL090F010 As BRIVIVEL090F010
    Private frmBRIVIVEL110F010 As BRIVIVEL110F010

    'Verificar si la fecha que estoy comparando es igual a la fecha de inicio, para que no entre la evaluación.
    Private preSmokingStr As String
    Private preSmokingEnd As String
    Private preRELATION_PATIENT_NO As String

#End Region

    '<Inicio> WapperXCC - Forms -------------------------------------------------------

    ''' <summary>
    ''' Limpia los objetos del formulario
    ''' </summary>
    ''' <param name="disposing">Valor booleano que me indica si libera o no los objetos del formulario</param>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and other managed objects may
        ' already be finalized, so components is released only on an explicit Dispose. The Nothing
        ' check covers a form whose components container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the inherited form chain can release what it holds.
        ' Skipping it would leave those resources to the finalizer.
        MyBase.Dispose(disposing)
    End Sub
    '<Fin> WapperXCC - Forms ----------------------------------------------------------

End Class
