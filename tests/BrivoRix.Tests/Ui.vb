Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user would: each test body runs on a thread of its own that
''' can show forms, and a modal dialog in the way is answered by a timer on that thread.
''' </summary>
Friend Module Ui
    Friend ReadOnly TeamsFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../teams"))

    Sub Run(body As Action)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>Calls act on the next modal dialog once it shows.</summary>
    Sub WhenDialog(act As Action(Of Form))
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If f.Modal AndAlso f.Visible Then
                                        tm.Stop()
                                        tm.Dispose()
                                        act(f)
                                        Exit Sub
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    Function Find(Of T As Control)(parent As Control, pick As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso pick(DirectCast(c, T)) Then Return DirectCast(c, T)
            Dim inner = Find(Of T)(c, pick)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Answers the next message box with the button of this caption.</summary>
    Sub Answer(caption As String)
        WhenDialog(Sub(f) Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = caption).PerformClick())
    End Sub

    ''' <summary>Types a full path into the next file dialog and confirms it; Nothing cancels.</summary>
    Sub ChooseFile(fullPath As String)
        WhenDialog(Sub(f)
                       If fullPath Is Nothing Then
                           Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = "Cancel").PerformClick()
                       Else
                           Find(Of ComboBox)(f, Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fullPath
                           Find(Of Button)(f, Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                       End If
                   End Sub)
    End Sub
End Module
