Imports System.Reflection

''' <summary>
''' Test helper: closes every message box the program shows while it is in use and keeps the
''' texts, so that a test can run a path with MsgBox and read what it said.
''' </summary>
Public Class Meldungen
    Implements IDisposable
    Public ReadOnly Texte As New List(Of String)
    Private WithEvents uhr As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub uhr_Tick(sender As Object, e As EventArgs) Handles uhr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Texte.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Lets the program's timers and messages run for the given time.</summary>
    Public Sub Warten(ByVal ms As Integer)
        Dim ende As Date = Now.AddMilliseconds(ms)
        Do While Now < ende
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        uhr.Dispose()
    End Sub
End Class

Public Module Testumgebung
    '''<summary>Loads the settings from the ini beside the tests, as startform does at the start.</summary>
    Public Sub Einstellungen_laden()
        Using f As New startform
            GetType(startform).GetMethod("einstellungen_laden", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
        End Using
    End Sub
End Module
