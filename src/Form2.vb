' On load, shows this machine's first resolved address in TextBox1; Button1 hides this form and
' shows PS3DNS.
Imports System.Net

Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Me.Hide()
        PS3DNS.Show()

    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim userhost As System.Net.IPHostEntry = System.Net.Dns.GetHostByName(Net.Dns.GetHostName)
        ' Only the first entry in the resolved address list is used.
        Dim firstip As String = userhost.AddressList.GetValue(0).ToString
        Dim ippart As Array
        ippart = firstip.Split(".".ToCharArray)
        TextBox1.Text = ippart(0) & "." & ippart(1) & "." & ippart(2) & "." & ippart(3)

    End Sub
End Class
