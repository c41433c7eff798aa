''' <summary>
''' CheckedListBox that reports five pixels more item height than the base stores; setting passes
''' the value through unchanged.
''' </summary>
Public Class ChkLstBx
    Inherits System.Windows.Forms.CheckedListBox

    Public Overrides Property ItemHeight() As Integer
        Get
            Return MyBase.ItemHeight + 5
        End Get
        Set(ByVal value As Integer)
            MyBase.ItemHeight = value
        End Set
    End Property
End Class
