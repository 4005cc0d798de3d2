' Stand-in for LabelArray of the VB6 compatibility library, which is not to be had here:
' a control array of labels, each reached by the index it was given.
Public Class LabelArray
    Inherits Component
    Implements ISupportInitialize

    Private ReadOnly labels As New Dictionary(Of Short, Label)

    Public Sub New(ByVal container As IContainer)
        container.Add(Me)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Public Sub SetIndex(ByVal label As Label, ByVal index As Short)
        labels(index) = label
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Short) As Label
        Get
            Return labels(index)
        End Get
    End Property
End Class
