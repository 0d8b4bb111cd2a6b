' Designer-generated partial class extending MSR000C020, declaring a component container and three
' read-only clsMSRSearchInp arrays.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSR000C030
    Inherits MSR000C020

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ReadOnly means these arrays can be assigned only in a declaration or constructor of this
    ''' class.
    ''' </summary>
    Private ReadOnly CONTROLS_001 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_002 As clsMSRSearchInp()
    Private ReadOnly CONTROLS_003 As clsMSRSearchInp()
End Class
