Imports System.IO
Imports System.Reflection

''' <summary>
''' Runs the program's forms for a test: the settings files it reads beside the program
''' (Application.StartupPath), a folder for its data, and the answers to its dialogs.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "galvitro-" & Guid.NewGuid().ToString("N")) & "/"
    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>The program's default form instances (frmDoso and the rest), one set per thread.</summary>
    Friend Shared ReadOnly Property My As GalviTro.My.MyProject.MyForms
        Get
            Return GalviTro.My.MyProject.Forms
        End Get
    End Property
    Private ReadOnly StartDir As String = Application.StartupPath & "/"

    Protected Sub New()
        Directory.CreateDirectory(Dir)
        File.Copy("Code.ini", StartDir & "Code.ini", True)
        Ini("IKsystem32.INI", "[iksystem]", "学校名=テスト高等学校", "生徒住所=テスト市", "Drive3=" & Dir)
        Ini("doso.ini", "[doso]", "DosoDrv=" & Dir, "pdfDrv=" & Dir, "AdminPass=himitsu")
    End Sub

    ''' <summary>Writes a settings file beside the program.</summary>
    Protected Sub Ini(name As String, ParamArray lines() As String)
        File.WriteAllLines(StartDir & name, lines)
    End Sub

    Protected Function IniText(name As String) As String
        Return File.ReadAllText(StartDir & name)
    End Function

    ''' <summary>
    ''' A graduate of year group kaisei with the fields the tests look at; the rest stay empty.
    ''' </summary>
    Friend Shared Function Graduate(id As Integer, kaisei As Short, namae As String, kana As String, sex As Short, sinro As String) As douso
        Dim g As New douso
        g.ID = id : g.kaisei = kaisei : g.namae = namae : g.kana = kana : g.sex = sex
        g.Birth = #4/2/2005# : g.Address = "テスト市本町1-2" : g.Tell = "000-111-2222" : g.ChugakuCode = 1
        g.sinroBunrui = "1" : g.sinroKeitai = "1" : g.sinrosaki1 = sinro : g.sinrosaki2 = "工学部"
        g.kav = {4.3F} : g.GakuNo = {101, 205, 312} : g.HRtannin = {"佐藤", "鈴木", "高橋"}
        g.HomeRoom = {1, 0, 0, 0, 2, 0, 0, 0, 0} : g.Bukatudou1 = {1, 1, 0}
        Return g
    End Function

    ''' <summary>
    ''' Three graduates: 山田 (75回生) and 山本 (76回生), read や…, and 佐藤 (75回生).
    ''' </summary>
    Friend Shared Function Three() As douso()
        Return {Graduate(1230001, 75, "山田太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", 1, "テスト大学"),
                Graduate(1240002, 76, "山本花子", "ﾔﾏﾓﾄ ﾊﾅｺ", 2, "サンプル短大"),
                Graduate(1230003, 75, "佐藤次郎", "ｻﾄｳ ｼﾞﾛｳ", 1, "テスト大学")}
    End Function

    ''' <summary>Puts one record into a random-access file.</summary>
    Friend Shared Sub Put(Of T As Structure)(file As String, v As T, rec As Integer)
        FileOpen(51, file, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(v))
        FilePut(51, v, rec)
        FileClose(51)
    End Sub

    ''' <summary>Writes the alumni files (DOSO.DAT and its index) of a folder, record 1 first.</summary>
    Friend Shared Sub WriteAlumni(folder As String, ParamArray g() As douso)
        For i = 0 To g.Length - 1
            Put(folder & "DOSOIDX.DAT", New DosoIndex With {.id = g(i).ID, .kana = g(i).kana}, i + 1)
            Put(folder & "DOSO.DAT", g(i), i + 1)
        Next
    End Sub

    ''' <summary>The names in the main window's list, without their padding.</summary>
    Friend Shared Function Names() As String()
        Return My.frmDoso.ListBox1.Items.Cast(Of Object).Select(Function(n) Trim(CStr(n))).ToArray()
    End Function

    ''' <summary>
    ''' Runs body as a new start of the program would: on a new STA thread, so that the default form
    ''' instances are new, and with the module's values as at a start. Each modal dialog that opens
    ''' meanwhile goes to answer (OK when there is none); a message box's text is kept in Messages.
    ''' </summary>
    Protected Sub Run(body As Action, Optional answer As Action(Of Form) = Nothing)
        Dim err As Exception = Nothing
        DataSu = 0
        PassOK = False
        Dim t As New Threading.Thread(
            Sub()
                Dim tm As New Timer With {.Interval = 50}
                Dim answered As New HashSet(Of Form)
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                            If Not f.Modal OrElse Not f.Visible OrElse Not answered.Add(f) Then Continue For
                            If f.GetType().Name = "MessageBoxForm" Then
                                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                            End If
                            ' Answered from the message loop, not inside Tick, so that a dialog the
                            ' answer opens gets its own tick.
                            Dim dialog = f
                            f.BeginInvoke(New MethodInvoker(Sub() If answer Is Nothing Then Press(dialog, "OK") Else answer(dialog)))
                        Next
                    End Sub
                tm.Start()
                Try
                    body()
                Catch ex As Exception
                    err = ex
                End Try
                tm.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    f.Dispose()
                Next
            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>
    ''' Answers the login dialog with this password, and every other dialog with the button reply.
    ''' </summary>
    Protected Shared Function Login(password As String, Optional reply As String = "Yes") As Action(Of Form)
        Return Sub(f)
                   If TypeOf f Is frmLogin Then
                       CType(f, frmLogin).PasswordTextBox.Text = password
                       Press(f, "OK")
                   Else
                       Press(f, reply, "OK")
                   End If
               End Sub
    End Function

    ''' <summary>Clicks the first button of a dialog or message box that shows one of these texts.</summary>
    Protected Shared Sub Press(f As Form, ParamArray texts() As String)
        For Each caption In texts
            For Each c As Control In f.Controls
                If TypeOf c Is Button AndAlso c.Text = caption Then
                    CType(c, Button).PerformClick()
                    Return
                End If
            Next
        Next
        Throw New Exception("no button " & texts(0) & " on " & f.Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each name In {"Code.ini", "IKsystem32.INI", "doso.ini"}
            File.Delete(StartDir & name)
        Next
        Directory.Delete(Dir, True)
    End Sub
End Class
