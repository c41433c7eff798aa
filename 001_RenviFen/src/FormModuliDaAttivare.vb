' Lists the product modules not yet activated and records whether the user ticked CheckBox1. On
' load, each of indices 0, 1, 2, 4 and 5 of AttivazioneProdotti that is False adds its
' StringaTesto line to Label1 (index 3 is not checked). Each checkbox change goes into the shared
' FlagFormModuliDaAttivare, and closing the form writes that value to VisForm.txt.
Imports System.Resources
Public Class FormModuliDaAttivare
    Private Sub FormModuliDaAttivare_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Replaces any earlier file content with the flag's string form, so only the state at
        ' close is kept.
        System.IO.File.WriteAllText(DirectFiles & "\VisForm.txt", CStr(FlagFormModuliDaAttivare) & Environment.NewLine)
    End Sub

    Private Sub FormModuliDaAttivare_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = StringaTesto(703)
        CheckBox1.Text = StringaTesto(704)

        Button1.Text = StringaTesto(6)

        Label1.Text = StringaTesto(619)
        ' This second assignment overwrites the Label2 text set above, so StringaTesto(620) is
        ' what shows.
        Label2.Text = StringaTesto(620)
        Me.Text = StringaTesto(623)

        ' Starts the list empty; with every checked module active, Label1 stays blank.
        Label1.Text = ""

        If AttivazioneProdotti(0) = False Then
            Label1.Text &= StringaTesto(613)
            Label1.Text &= vbCrLf
        End If
        If AttivazioneProdotti(1) = False Then
            Label1.Text &= StringaTesto(614)
            Label1.Text &= vbCrLf
        End If
        If AttivazioneProdotti(2) = False Then
            Label1.Text &= StringaTesto(615)
            Label1.Text &= vbCrLf
        End If
        If AttivazioneProdotti(4) = False Then
            Label1.Text &= StringaTesto(617)
            Label1.Text &= vbCrLf
        End If
        If AttivazioneProdotti(5) = False Then
            Label1.Text &= StringaTesto(618)
            Label1.Text &= vbCrLf
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' The shared flag follows every toggle, but only the value held at closing reaches the
        ' file.
        FlagFormModuliDaAttivare = CheckBox1.CheckState
    End Sub
End Class
