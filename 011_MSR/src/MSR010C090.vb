Option Strict On
Option Explicit On
Imports System.Runtime.InteropServices
Imports TELREMEX
Imports BRIVIVEL
Imports MST
Imports ZALVANO

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR010C090
    Inherits MSR.MSR000C030

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

End Class
