' Partial form piece declaring a private value structure and handlers for Panel1 repainting and
' DataGridView1 cell error-text changes.
Partial Public Class FormCalcolatriceSeveriCaldi
    Inherits System.Windows.Forms.Form

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Being a Structure, assignment copies all fields.
    ''' </summary>
    Private Structure tipomisura
        Public Unit As Integer
        Public ValDisplay, ValMeas, Min, Max As Double
    End Structure

    Private Sub DataGridView1_CellErrorTextChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellErrorTextChanged

    End Sub
End Class
