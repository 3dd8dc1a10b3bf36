' Converts a power value typed into a text box between dBm and milliwatts, in the direction chosen
' in a combo box, and shows the result rounded to two places with its unit. The click handler
' picks one of two conversion functions. One About dialog is created with the form and reused each
' time the menu opens it.
Option Explicit On 

Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private About As New AboutDialog

    Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cleared first, so the box stays empty when no unit is selected.
        ResultBox.Text = ""
        If UnitCombo.SelectedItem = "dBm" Then
            ResultBox.Text = Math.Round(Me.decDBM2MW(InputBox.Text), 2) & " mW"
        ElseIf UnitCombo.SelectedItem = "mW" Then
            ResultBox.Text = Math.Round(Me.decMW2DBM(InputBox.Text), 2) & " dBm"
        End If
    End Sub

    Function decDBM2MW(ByVal decValDBM) As Decimal
        Try
            ' For example, 20 dBm gives 10^(20/10) = 100 mW; when conversion fails the message
            ' shows and the function returns 0.
            decDBM2MW = CDec(10 ^ CDbl(decValDBM / 10))
        Catch
            MsgBox("Bitte überprüfen Sie Ihre Eingabe!", MsgBoxStyle.SystemModal Or MsgBoxStyle.Information, "Message Box")
        End Try

    End Function

    Function decMW2DBM(ByVal decValMW) As Decimal
        Try
            ' For example, 100 mW gives 10·log10(100) = 20 dBm; zero or negative input makes Log10
            ' non-finite, so CDec throws and the message shows.
            decMW2DBM = CDec(10 * Math.Log10(CDbl(decValMW)))
        Catch
            MsgBox("Bitte überprüfen Sie Ihre Eingabe!", MsgBoxStyle.SystemModal Or MsgBoxStyle.Information, "Message Box")
        End Try

    End Function

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        About.ShowDialog()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Close()
    End Sub
End Class
