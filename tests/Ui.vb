Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers the message boxes
''' and file dialogs that its handlers open.
''' </summary>
Public Module Ui
    Private Pump As Control
    Private WithEvents Ticker As System.Windows.Forms.Timer

    ''' <summary>The button to press on each of the next message boxes; the first one otherwise.</summary>
    Public ReadOnly Answers As New Queue(Of String)
    ''' <summary>The text of every message box shown.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The dialog that PickFile answers, and the file it opens.</summary>
    Public Dialog As FileDialog
    Public PickFile As String

    Public ReadOnly Folder As String = Application.StartupPath
    ''' <summary>Files that the dialogs pick, kept out of the folder the dialogs open in.</summary>
    Public ReadOnly Files As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "mygunsafe-files")).FullName

    ''' <summary>The program's default form instances, as its own code names them.</summary>
    Friend ReadOnly Property App As Global.MyGunSafe.My.MyProject.MyForms
        Get
            Return Global.MyGunSafe.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(action As Action)
        If Pump Is Nothing Then Start()
        Dim failure As Exception = Nothing
        Pump.Invoke(New MethodInvoker(Sub()
                                          Try
                                              action()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim thread As New Thread(Sub()
                                     Pump = New Control()
                                     Pump.CreateControl()
                                     Ticker = New System.Windows.Forms.Timer With {.Interval = 30, .Enabled = True}
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        ready.WaitOne()
    End Sub

    Private Function Field(owner As Object, type As Type, name As String) As Object
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    ''' <summary>Raises an event the way a user's action does, through the control's On... method.</summary>
    Public Sub Raise(target As Object, onMethod As String)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
    End Sub

    Public Sub Click(target As Object)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>Selects row index of a list and clicks it.</summary>
    Public Sub ClickRow(list As ListView, index As Integer, Optional onMethod As String = "OnClick")
        list.Items(index).Selected = True
        Raise(list, onMethod)
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Messages.Add(CStr(Field(f, f.GetType(), "msgbox_text")))
                Dim want As String = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
                Dim buttons = CType(Field(f, f.GetType(), "buttons"), Button()).Where(Function(b) b IsNot Nothing)
                Dim button As Button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = want), buttons.First())
                Pump.BeginInvoke(New MethodInvoker(Sub() Click(button)))
            End If
        Next
        Dim picker As Form = If(Dialog Is Nothing, Nothing, CType(Field(Dialog, GetType(CommonDialog), "form"), Form))
        If PickFile IsNot Nothing AndAlso picker IsNot Nothing AndAlso picker.Visible Then
            CType(Field(Dialog, GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = PickFile
            PickFile = Nothing
            Dim open As Object = Field(Dialog, GetType(FileDialog), "openSaveButton")
            Pump.BeginInvoke(New MethodInvoker(Sub() Click(open)))
        End If
    End Sub

    Public Sub Answer(ParamArray buttons() As String)
        For Each b As String In buttons
            Answers.Enqueue(b)
        Next
    End Sub

    ''' <summary>
    ''' Closes every window, then makes a new data.db through the program's own repair prompt.
    ''' </summary>
    Public Sub FreshStart()
        Run(Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Close()
                Next
                Directory.SetCurrentDirectory(Folder)
                File.Delete(Path.Combine(Folder, "data.db"))
                File.Delete(Path.Combine(Folder, "ColorLegend.ini"))
                File.Delete(Path.Combine(Folder, "WepColorLegend.ini"))
                Global.MyGunSafe.My.MySettings.Default.SoldGiftedLoaned = False
                pwd = ""
                inx = 0
                ina = 0
                sID = 0
                Xid = 0
                Answers.Clear()
                Answer("Yes", "OK")
                Connection()
                Messages.Clear()
            End Sub)
    End Sub

    ''' <summary>Makes a small JPEG in the test folder and returns its path.</summary>
    Public Function MakeJpeg(name As String) As String
        Dim file As String = Path.Combine(Files, name)
        Using bmp As New Drawing.Bitmap(8, 8)
            bmp.Save(file, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    ''' <summary>The file the program last handed to xdg-open (run.sh's stand-in), waiting for it.</summary>
    Public Function ViewerFile() As String
        Dim note As String = Path.Combine(Folder, "viewer", "opened")
        For i As Integer = 1 To 100
            If File.Exists(note) AndAlso File.ReadAllText(note) <> "" Then Exit For
            Thread.Sleep(50)
        Next
        Dim result As String = File.ReadAllText(note).Trim()
        File.Delete(note)
        Return result
    End Function

    ''' <summary>Reads the first column of every row that sql returns, as text.</summary>
    Public Function Column(sql As String, ParamArray values() As Object) As List(Of String)
        Dim result As New List(Of String)
        Connection()
        Dim cmd = connect.CreateCommand()
        cmd.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Using rdr = cmd.ExecuteReader()
            While rdr.Read()
                result.Add(rdr(0).ToString())
            End While
        End Using
        connect.Close()
        Return result
    End Function
End Module
