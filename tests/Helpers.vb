Imports System.Reflection
Imports Falcon_Sup

''' <summary>
''' What the tests share: a fresh database, the host's main window, modal dialogs answered, events
''' raised as the user raises them.
''' </summary>
Public Module Helpers

    ''' <summary>Loads db/falcon.sql again and signs the seeded user in, as the host does.</summary>
    Public Sub Reset_Database()
        Dim Folder As New IO.DirectoryInfo(TestContext.CurrentContext.TestDirectory)
        While Not IO.File.Exists(IO.Path.Combine(Folder.FullName, "db", "falcon.sql"))
            Folder = Folder.Parent
        End While
        Using Connection As New MySqlConnector.MySqlConnection(Connection_String())
            Connection.Open()
            Call New MySqlConnector.MySqlCommand(IO.File.ReadAllText(IO.Path.Combine(Folder.FullName, "db", "falcon.sql")), Connection).ExecuteNonQuery()
        End Using
        Clas_Main.User_Table = Clas_User.Load("admin")
    End Sub

    ''' <summary>Runs the message loop for a while, so worker threads and timers get done.</summary>
    Public Sub Pump(Optional Milliseconds As Integer = 300)
        Dim Until = DateTime.Now.AddMilliseconds(Milliseconds)
        While DateTime.Now < Until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Opens the host's main window and clicks its button of that name; the form it opened.</summary>
    Public Function Open_Form(Main As Host.Forms_List_Main, Button_Name As String) As Form
        If Not Main.Visible Then Main.Show()
        Dim Before = Main.OwnedForms.ToList()
        DirectCast(Main.Controls.Find(Button_Name, True)(0), Button).PerformClick()
        Pump(600)
        Return Main.OwnedForms.Except(Before).SingleOrDefault()
    End Function

    ''' <summary>A control of the form by name.</summary>
    Public Function Ctl(Of T As Control)(Form As Form, Name As String) As T
        Return DirectCast(Form.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>A toolbar button of the form by name.</summary>
    Public Function Tool(Form As Form, Name As String) As ToolStripItem
        For Each Bar In Form.Controls.Find("Tsp_Barra_Opcoes", True).Concat(Form.Controls.Find("Tsp_Barra_Sub_Opcoes", True)).Concat(Form.Controls.Find("Tsp_Barra_Operadores", True))
            Dim Item = DirectCast(Bar, ToolStrip).Items(Name)
            If Item IsNot Nothing Then Return Item
        Next
        Return Nothing
    End Function

    ''' <summary>Raises a control's event through its On&lt;Event&gt; method, as the user's action does.</summary>
    Public Sub Raise(Target As Object, Event_Name As String, Optional Args As EventArgs = Nothing)
        Target.GetType().GetMethod("On" & Event_Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {If(Args, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    ''' <summary>A key going down and up on the form (KeyPreview sends it there first).</summary>
    Public Function Press(Form As Form, Key As Keys) As KeyEventArgs
        Dim Args As New KeyEventArgs(Key)
        Raise(Form, "KeyDown", Args)
        Raise(Form, "KeyUp", New KeyEventArgs(Key))
        Return Args
    End Function

    ''' <summary>Types a text into a box, each key reaching the form first, and leaves it.</summary>
    Public Sub Type_And_Leave(Box As Control, Text As String)
        Raise(Box, "GotFocus")
        Box.Text = ""
        For Each Letter In Text
            Press(Box.FindForm(), CType(AscW(Char.ToUpper(Letter)), Keys))
            Box.Text &= Letter
        Next
        Raise(Box, "LostFocus")
    End Sub

    Public Function Scalar(Sql As String, ParamArray Values() As Object) As Object
        Return Get_Scalar(Sql, Values)
    End Function

    ''' <summary>The text of a message box window; Nothing for another window.</summary>
    Public Function Message_Of(Window As Form) As String
        Dim Field = Window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(Field Is Nothing, Nothing, CStr(Field.GetValue(Window)))
    End Function

    ''' <summary>Picks a row of the search window open and confirms it.</summary>
    Public Sub Pick_Row(Window As Form, Id As Integer)
        Dim Grid = DirectCast(Window.Controls.Find("Dwg_Rows", True)(0), DataGridView)
        For Each Row As DataGridViewRow In Grid.Rows
            If CInt(Row.Cells("id").Value) = Id Then Grid.CurrentCell = Row.Cells(0)
        Next
        DirectCast(Window, Falcon_Dic.Clas_Pesquisa.Frm_Pesquisa).Pick()
    End Sub

    ''' <summary>Types a file name into the save dialog open and clicks Save.</summary>
    Public Sub Save_As(Window As Form, File_Name As String)
        Dim Dialog = Window.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Window)
        Dim Field = Function(Name As String) GetType(FileDialog).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog)
        DirectCast(Field("fileNameComboBox"), ComboBox).Text = File_Name
        DirectCast(Field("openSaveButton"), Button).PerformClick()
    End Sub

End Module

''' <summary>
''' Answers the modal windows that open while it lives: message boxes get Answer (their texts are
''' kept in Messages), any other window goes to Handler (its name kept in Windows) and is closed
''' if the handler leaves it open.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Windows As New List(Of String)
    Private ReadOnly Handled As New HashSet(Of Form)
    Private ReadOnly Ticker As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(Optional Answer As DialogResult = DialogResult.OK, Optional Handler As Action(Of Form) = Nothing)
        AddHandler Ticker.Tick,
            Sub()
                For Each Window In Application.OpenForms.Cast(Of Form)().ToList()
                    If Not Window.Modal OrElse Not Window.Visible OrElse Handled.Contains(Window) Then Continue For
                    Handled.Add(Window)
                    Dim Text = Message_Of(Window)
                    If Text IsNot Nothing Then
                        Messages.Add(Text)
                        Window.DialogResult = Answer
                    Else
                        Windows.Add(Window.Name)
                        If Handler IsNot Nothing Then Handler(Window)
                        If Window.DialogResult = DialogResult.None Then Window.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        Ticker.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>Tests run from the host's main window over a fresh database.</summary>
<Apartment(ApartmentState.STA)>
Public MustInherit Class Host_Tests

    Protected Main As Host.Forms_List_Main

    <SetUp>
    Public Sub Open_Host()
        Reset_Database()
        Main = New Host.Forms_List_Main("")
    End Sub

    <TearDown>
    Public Sub Close_Host()
        For Each Owned In Main.OwnedForms
            Owned.Close()
        Next
        Main.Close()
        Main.Dispose()
    End Sub

End Class
