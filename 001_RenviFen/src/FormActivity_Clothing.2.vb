' Partial clothing activity form holding five flags that all start True, a row array sized by a
' shared constant, a constructor that builds the designer controls, and disposal of the designer
' components.
Imports MySql.Data.MySqlClient


Partial Public Class FormActivity_Clothing
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

    Private fg_CLO_Descrizione_custom As Boolean = True
    Private fg_CLO_Valore_custom As Boolean = True
    Private fg_MET_Descrizione_custom As Boolean = True
    Private fg_MET_Valore_custom As Boolean = True
    Private fg_MET_Valore_rendimento_custom As Boolean = True

    ''' <summary>
    ''' The VB bound is the top index, so it holds DIM_VESTB2VAL + 1 rows.
    ''' </summary>
    Private cloth_item(Variabili.DIM_VESTB2VAL) As Variabili.StructTabella1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skips an unset container and frees components only on explicit disposal, not
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
