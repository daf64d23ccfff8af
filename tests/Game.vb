<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the game as the program joins it: the default instances of My.Forms, the forms' own
''' handlers and timers, and My.Settings.
''' </summary>
Friend Module Game

    Function Forms() As Global.jump_n_runner.My.MyProject.MyForms
        Return Global.jump_n_runner.My.MyProject.Forms
    End Function

    Function Settings() As Global.jump_n_runner.My.MySettings
        Return Global.jump_n_runner.My.MySettings.Default
    End Function

    Sub Raise(ByVal target As Object, ByVal handler As String, ByVal args As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    Sub Press(ByVal form As Form, ByVal key As Keys)
        Raise(form, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Sub Tick(ByVal timer As Timer)
        Raise(timer, "OnTick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Presses the key in a level as often as asked, letting both walk locks run out after each press.
    ''' </summary>
    Sub Walk(ByVal level As Form, ByVal key As Keys, Optional ByVal steps As Integer = 1)
        For i = 1 To steps
            Press(level, key)
            For Each walkLock In New String() {"Laufsperre", "Laufsperre2"}
                Tick(level.GetType().GetProperty(walkLock, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(level, Nothing))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Runs the action and closes every message box that it opens, as the player's click would.
    ''' Returns how many there were.
    ''' </summary>
    Function Answering(ByVal action As Action) As Integer
        Dim boxes = 0
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Modal).ToList()
                                            box.Close()
                                            boxes += 1
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return boxes
    End Function

    Sub AssertShows(ByVal image As Bitmap, ByVal box As PictureBox)
        Assert.Equal(image.GetPixel(0, 0), CType(box.Image, Bitmap).GetPixel(0, 0))
    End Sub
End Module

''' <summary>
''' Each test starts on new forms and gives Charakters back as it found it.
''' </summary>
Public MustInherit Class GameTest
    Implements IDisposable

    Private ReadOnly found As Integer = Settings().Charakters

    Sub New()
        Forms.Start = Nothing
        Forms.Charselect = Nothing
        Forms.LevelSelect = Nothing
        Forms.Level1 = Nothing
        Forms.Level2 = Nothing
        Forms.Level3 = Nothing
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Settings().Charakters = found
        Settings().Save()
    End Sub
End Class
