Imports System.Reflection

<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Drives the program's own forms as a user would: its default instances, and a timer that
''' answers each modal dialog they open, as a user answers it.
''' </summary>
Module Ui
    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Public Messages As New List(Of String)

    Public ReadOnly Property Main As frmPubAssist
        Get
            Return Publishing_Assistant.My.MyProject.Forms.frmPubAssist
        End Get
    End Property

    ''' <summary>Opens the main window afresh, as the program does after its splash.</summary>
    Function Start() As frmPubAssist
        Publishing_Assistant.My.MyProject.Forms.frmPubAssist = Nothing
        Publishing_Assistant.My.MyProject.Forms.frmPublishing = Nothing
        Publishing_Assistant.My.MyProject.Forms.Archives = Nothing
        Messages.Clear()
        Main.Show()
        Return Main
    End Function

    ''' <summary>A profile as profiles.txt holds it.</summary>
    Function Entry(name As String, src As String, staging As String, prod As String) As String
        Return "--" & vbLf & name & vbLf & src & vbLf & staging & vbLf & prod & vbLf
    End Function

    ''' <summary>Opens the main window with these profiles saved.</summary>
    Function StartWith(ParamArray entries As String()) As frmPubAssist
        Directory.CreateDirectory(Application.UserAppDataPath)
        File.WriteAllText(ProfilesFile(), String.Concat(entries))
        Return Start()
    End Function

    ''' <summary>A list row's columns, joined with "|".</summary>
    Function Row(item As ListViewItem) As String
        Return String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
    End Function

    Function ProfilesFile() As String
        Return Path.Combine(Application.UserAppDataPath, "profiles.txt")
    End Function

    ''' <summary>Where the program keeps its archives: Documents, which under Mono is HOME.</summary>
    Function ArchivesFolder() As String
        Return Path.Combine(Environment.GetEnvironmentVariable("HOME"), "DITA Tools Archives")
    End Function

    ''' <summary>Focuses and selects a profile in the list, as a click does.</summary>
    Sub SelectRow(form As frmPubAssist, index As Integer)
        Dim item = form.lstProfiles1.Items(index)
        item.Focused = True
        item.Selected = True
    End Sub

    ''' <summary>A new empty folder under the test HOME.</summary>
    Function NewFolder(name As String) As String
        Dim dir = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "t", Guid.NewGuid().ToString("N").Substring(0, 6), name)
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Hands each modal form that opens to the steps in turn; a step returns True once it has
    ''' answered the form. After 20 seconds every dialog still open is cancelled and the test fails.
    ''' </summary>
    Sub Answer(ParamArray steps As Func(Of Form, Boolean)())
        Dim t As New Timer With {.Interval = 50}
        Dim stepIndex = 0
        Dim deadline = Date.Now.AddSeconds(20)
        AddHandler t.Tick,
            Sub()
                Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If Date.Now > deadline Then
                    If top IsNot Nothing Then
                        top.BeginInvoke(Sub() top.DialogResult = DialogResult.Cancel)
                    Else
                        t.Stop()
                        Messages.Add("Timed out at step " & stepIndex)
                    End If
                ElseIf top IsNot Nothing AndAlso steps(stepIndex)(top) Then
                    stepIndex += 1
                    If stepIndex = steps.Length Then t.Stop()
                End If
            End Sub
        t.Start()
    End Sub

    ''' <summary>Answers a message box with the given button, noting its text.</summary>
    Function Reply(result As DialogResult) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                   If text Is Nothing Then Return False
                   Messages.Add(text.GetValue(f))
                   f.BeginInvoke(Sub() f.DialogResult = result)
                   Return True
               End Function
    End Function

    ''' <summary>Picks a folder in a folder dialog, or types a file's path in a file dialog, then OK.</summary>
    Function Choose(target As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim dialog = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)
                   If TypeOf dialog Is FolderBrowserDialog Then
                       dialog.SelectedPath = target
                       Click(f, "OK")
                   ElseIf TypeOf dialog Is OpenFileDialog Then
                       GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog).Text = target
                       Click(f, "Open")
                   Else
                       Return False
                   End If
                   Return True
               End Function
    End Function

    Private Sub Click(f As Form, text As String)
        Dim button = Controls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = text)
        f.BeginInvoke(Sub() button.PerformClick())
    End Sub

    Private Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function
End Module
