''' <summary>
''' Builds the application object by reflection and calls its non-public OnCreateMainForm, checking
''' that the program opens Form1 with the expected caption without running the message loop.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramStartsWithForm1AsItsMainForm()
        Dim app = Activator.CreateInstance(GetType(Form1).Assembly.GetType("LINQ_Entities.My.MyApplication"))
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim mainForm = app.GetType().GetProperty("MainForm", flags).GetValue(app)
        Assert.IsType(Of Form1)(mainForm)
        Assert.Equal("Usando LINQ to Entities (L2E)", DirectCast(mainForm, Form1).Text)
    End Sub

End Class
