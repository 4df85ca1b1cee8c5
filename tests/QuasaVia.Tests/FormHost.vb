Imports System.Windows.Forms
Imports StackExchange.Redis

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's form as the program does (settings saved first, then shown, which runs
''' its Load), with its folders under a fresh test folder, and talks to the real Redis.
''' </summary>
Public Module FormHost
    Public ReadOnly DataRoot As String = Path.Combine(If(Environment.GetEnvironmentVariable("QUASAVIA_DATA"), Path.GetTempPath()), "tests", Guid.NewGuid().ToString("N"))
    Public ReadOnly MaterialRoot As String = Path.Combine(DataRoot, "material") & "/"
    Public ReadOnly PictureRoot As String = Path.Combine(DataRoot, "pictures")

    Public Function StartForm(Optional subscribe As String = "test-jobs", Optional publish As String = "test-status") As Global.QuasaVia.QuasaVia
        Directory.CreateDirectory(MaterialRoot)
        Directory.CreateDirectory(PictureRoot)
        With Global.QuasaVia.My.MySettings.Default
            .G_Subscribe = subscribe
            .G_Publish = publish
            .M_MaterialPath = MaterialRoot
            .M_TplPath = Path.Combine(DataRoot, "tpl") & "/"
            .g_PanelSelectionPicPath = PictureRoot
            .Save()
        End With
        Dim form As New Global.QuasaVia.QuasaVia()
        form.Show()
        System.Windows.Forms.Application.DoEvents()
        Return form
    End Function

    ''' <summary>Pumps the form's messages until the condition holds; False after the timeout.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim deadline = Date.Now.AddSeconds(seconds)
        While Date.Now < deadline
            System.Windows.Forms.Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>Runs the action and closes each message box it shows; returns the boxes' count.</summary>
    Public Function CloseMessageBoxes(action As Action) As Integer
        Dim count As Integer = 0
        WhileOpen("MessageBoxForm", action, Sub(box)
                                                count += 1
                                                box.Close()
                                            End Sub)
        Return count
    End Function

    ''' <summary>Runs the action; each form of that type that it opens is handed to the handler.</summary>
    Private Sub WhileOpen(formType As String, action As Action, handler As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f In System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(o) o.GetType().Name = formType).ToList()
                                       handler(f)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
    End Sub

    ''' <summary>Copies a library of the test data (stand-in format) into the material root.</summary>
    Public Sub CopyLibrary(name As String, Optional folder As String = Nothing)
        Directory.CreateDirectory(If(folder, MaterialRoot))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name), Path.Combine(If(folder, MaterialRoot), name), True)
    End Sub

    ''' <summary>Publishes a job on the form's channel and returns the status stored under its key.</summary>
    Public Function RunJob(form As Global.QuasaVia.QuasaVia, msgType As Integer, node As Object, key As String) As Newtonsoft.Json.Linq.JObject
        Redis().GetDatabase().KeyDelete(key)
        Dim message = Newtonsoft.Json.JsonConvert.SerializeObject(New Global.QuasaVia.RedisMsgNode With {.MsgType = msgType, .MsgNode = node})
        Redis().GetSubscriber().Publish(form.G_Subscribe, message)
        Assert.True(WaitFor(Function() Redis().GetDatabase().KeyExists(key), 60), "no status under " & key)
        Return Status(key)
    End Function

    ''' <summary>The status JSON stored under a key, with MsgNode unwrapped where there is one.</summary>
    Public Function Status(key As String) As Newtonsoft.Json.Linq.JObject
        Dim json = Newtonsoft.Json.Linq.JObject.Parse(Redis().GetDatabase().StringGet(key))
        Return If(json("MsgNode"), json)
    End Function

    ''' <summary>A file that a status names relative to a root.</summary>
    Public Function RootedPath(root As String, relative As String) As String
        Return Path.Combine(root, relative.Replace("\", "/"))
    End Function

    ''' <summary>
    ''' Runs the action and stands in for the person at the file dialog that it opens: types the
    ''' path into the dialog's file name box and presses Open.
    ''' </summary>
    Public Sub ChooseFile(fileName As String, action As Action)
        WhileOpen("DialogForm", action, Sub(dialog)
                                            dialog.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() = GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                            dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                        End Sub)
    End Sub

    Private m_Redis As ConnectionMultiplexer

    Public Function Redis() As ConnectionMultiplexer
        If m_Redis Is Nothing Then
            Dim options As New ConfigurationOptions With {.Password = "<redis-password>"}
            options.EndPoints.Add("127.0.0.1", 10079)
            m_Redis = ConnectionMultiplexer.Connect(options)
        End If
        Return m_Redis
    End Function

    Public Function SubscriberCount(channel As String) As Long
        Return CLng(Redis().GetServer("127.0.0.1", 10079).Execute("PUBSUB", "NUMSUB", channel)(1))
    End Function
End Module
