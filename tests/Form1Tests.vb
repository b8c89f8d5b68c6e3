' Runs on an X display (xvfb-run) and drives the real windows with xdotool.
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class Form1Tests

	Private Shared Sub Xdo(ByVal args As String)
		Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False}).WaitForExit()
	End Sub

	<Fact>
	Public Sub StartShowsForm1AndExitEndsTheProgram()
		Dim app = Process.Start(New ProcessStartInfo("mono", """" & GetType(Form1).Assembly.Location & """") With {.UseShellExecute = False})
		Xdo("search --sync --onlyvisible --name ^Form1$")
		Xdo("search --sync --onlyvisible --name ^Exit$ mousemove --window %1 10 10 click 1")
		Assert.True(app.WaitForExit(20000))
		Assert.Equal(0, app.ExitCode)
	End Sub

	' Answers the InputBox prompts in order of the records, then clicks the OK of a message box if one is asked for.
	Private Shared Function Answer(ByVal answers As String(), ByVal thenOK As Boolean) As Task
		Dim prompts = {"Enter the last name", "Enter the registration number", "Enter the grade"}
		Return Task.Run(Sub()
							For i = 0 To answers.Length - 1
								Xdo("search --sync --onlyvisible --name ""^" & prompts(i Mod 3) & "$"" sleep 0.5 type """ & answers(i) & """")
								Xdo("key Return")
							Next
							If thenOK Then Xdo("search --sync --onlyvisible --name ^OK$ mousemove --window %1 5 5 click 1")
						End Sub)
	End Function

	<Fact>
	Public Sub InputToFileShowsAndWritesThreeRecords()
		Using form As New Form1()
			form.Show()
			Dim answering = Answer({"Smith", "101", "75", "", "102", "80.5", "Jones", "103", "90"}, False)
			CType(form.Controls("cmd_input"), Button).PerformClick()
			answering.Wait()
			Dim lines = {"Smith", "101", "75", "", "", "102", "80.5", "", "Jones", "103", "90", ""}
			Assert.Equal(String.Join(vbCrLf, lines) & vbCrLf, form.Controls("TextBox1").Text)
			Assert.Equal(lines, File.ReadAllLines("C:\temp\temp.txt"))
		End Using
		Application.DoEvents() ' lets Mono take the closed form's windows off the display
	End Sub

	<Fact>
	Public Sub InputToFileKeepsTheRecordsEnteredBeforeABadGrade()
		Using form As New Form1()
			form.Show()
			Dim answering = Answer({"Smith", "101", "75", "Jones", "102", "abc"}, True)
			CType(form.Controls("cmd_input"), Button).PerformClick()
			answering.Wait()
			Assert.Equal({"Smith", "101", "75", "", "Jones", "102"}, File.ReadAllLines("C:\temp\temp.txt"))
		End Using
		Application.DoEvents()
	End Sub
End Class
