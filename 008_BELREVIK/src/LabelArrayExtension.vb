Imports System.Runtime.CompilerServices

''' <summary>
''' Lets a label array be read as frmMainCis does, lblElmExec.Item(i), the same as lblElmExec(i).
''' </summary>
Module LabelArrayExtension
    <Extension()> Public Function Item(ByVal labels() As System.Windows.Forms.Label, ByVal index As Integer) As System.Windows.Forms.Label
        Return labels(index)
    End Function
End Module
