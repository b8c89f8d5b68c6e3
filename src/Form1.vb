Option Strict Off
Option Explicit On 

Imports System.IO
Public Class Form1
    Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private Sub cmd_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Exit.Click
		End
	End Sub

	Private Sub cmd_input_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_input.Click
		'Declare variables

		Dim lastname, regnumber As String
		Dim grade As Single
		Dim count As Integer

		Dim objStreamWriter As StreamWriter
		' CreateText overwrites any existing file; the C:\temp folder must already exist.
		objStreamWriter = File.CreateText("C:\temp\temp.txt")

		Try
		For count = 1 To 3
			'Get the data from the user
			lastname = InputBox("Enter the last name")
			TextBox1.AppendText(lastname & vbCrLf)
			objStreamWriter.WriteLine(lastname)

			regnumber = InputBox("Enter the registration number")
			TextBox1.AppendText(regnumber & vbCrLf)
			objStreamWriter.WriteLine(regnumber)

			' Option Strict Off converts the reply to Single implicitly; an empty or non-numeric
			' reply throws, which shows the message and ends the input.
			grade = InputBox("Enter the grade")
			TextBox1.AppendText(grade & vbCrLf)

			'Add a blank line in the text box and in the file
			TextBox1.AppendText(vbCrLf)

			objStreamWriter.WriteLine(grade)
			' Each record takes four file lines: name, number, grade, blank.
			objStreamWriter.WriteLine()
		Next
		Catch ex As InvalidCastException
			MsgBox(ex.Message)
		Finally
		'close the file
		objStreamWriter.Close()
		End Try

	End Sub
End Class
