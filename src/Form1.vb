' Loads account rows at startup and saves a new row typed into three text boxes on each button
' click.
Imports System.Data.OleDb

Partial Public Class Form1

    ''' <summary>
    ''' Kept for the form's life so each click adds to the rows loaded at startup.
    ''' </summary>
    Dim objDS_bdg_Accnt As New AccountDataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objDA_bdg_Accnt.Fill(objDS_bdg_Accnt.bdg_Accnt)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim newRow As AccountDataSet.bdg_AccntRow
        newRow = objDS_bdg_Accnt.bdg_Accnt.Newbdg_AccntRow()
        newRow.Act_Name = TextBox1.Text
        newRow.Act_Num = TextBox2.Text
        newRow.Act_Owner = TextBox3.Text
        objDS_bdg_Accnt.bdg_Accnt.Rows.Add(newRow)
        ' Only rows with pending changes, here the new one, are written back.
        objDA_bdg_Accnt.Update(objDS_bdg_Accnt)
    End Sub
End Class
