' Declares part of a form derived from MSR000F010: the Windows Forms buttons, labels and two
' panels it holds, and a Dispose override. It also keeps private state: a constant holding the
' name MSR010F020, an MSR000C010 instance, a Button reference and a field for an MSR010F020 form.
' Dispose releases the designer's component container and then defers to the base form's cleanup.
Imports MSR.MSR008F050
Imports TELREMEX
Imports XCM.CommonVBFunctions
Imports BRIVIVEL
Imports BRIVIVEL.CommonFunctions
Imports BRIVIVEL.CommonOperators
Imports BRIVIVEL.CommonProcedures

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010F010
    Inherits MSR000F010

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is true only for an explicit Dispose call, when managed objects may
        ' still be touched; components stays Nothing when the designer added no non-visual
        ' components, so both checks are needed.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the controls and window handle are released even
        ' when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls, and assigning
    ''' a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents btn045MSR010F010 As System.Windows.Forms.Button
    Friend WithEvents btn044MSR010F010 As System.Windows.Forms.Button
    Friend WithEvents lbl040MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl042MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl041MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl039MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents pnl058MSR010F010 As System.Windows.Forms.Panel
    Friend WithEvents btn067MSR010F010 As System.Windows.Forms.Button
    Friend WithEvents lbl063MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents btn066MSR010F010 As System.Windows.Forms.Button
    Friend WithEvents btn065MSR010F010 As System.Windows.Forms.Button
    Friend WithEvents btn064MSR010F010 As System.Windows.Forms.Button
    Friend WithEvents lbl060MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl062MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl061MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents lbl059MSR010F010 As System.Windows.Forms.Label
    Friend WithEvents pnl085MSR010F010 As System.Windows.Forms.Panel

#Region " Constantes "

    '-------------------------------------------------------------------------------
    ' Constantes
    Private Const CST_SHOW_MSR010F0200 As String = "MSR010F020"

#End Region

#Region " Atributos y Objetos "

    '-------------------------------------------------------------------------------
    ' Objetos y Variables
    Private ctlMSR000C010 As MSR000C010

    '-------------------------------------------------------------------------------
    ' Objetos y Variables
    Private btnOld As Button

    '-------------------------------------------------------------------------------
    ' Objetos y Variables de otros Formularios
    Private fMSR010F020 As MSR010F020
#End Region
End Class
