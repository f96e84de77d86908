' Closes itself after Open, New or Example is clicked, leaving the choice in intResults for the
' code that showed the form.
Imports System.Windows.Forms

Public Class frmWelcome
    ''' <summary>
    ''' Open sets 1, New 2, Example 3; closing any other way leaves the default 0.
    ''' </summary>
    Public intResults As Byte

    Private Sub btnOpen_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btnOpen.Click
        intResults = 1
        Me.Close()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        intResults = 2
        Me.Close()
    End Sub

    Private Sub btnExample_Click(ByVal sender As System.Object, e As System.EventArgs) Handles btnExample.Click
        intResults = 3
        Me.Close()
    End Sub

    Private Sub frmWelcome_Load(ByVal sender As System.Object, e As System.EventArgs)

    End Sub
End Class
