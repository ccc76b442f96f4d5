''' <summary>
''' Saves and restores the size, position and state of a form in the settings.
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class WindowPositionManager
    Private mForm As Form
    ''' <summary>
    ''' Only RestoreLayout sets this. Until it is True, SaveLayout writes nothing, so a form whose
    ''' layout was never restored cannot overwrite the stored values with its current bounds.
    ''' </summary>
    Private mLoaded As Boolean

    Public Sub New(ByVal frm As Form)
        mLoaded = False
        mForm = frm
    End Sub

    Public Function GetWindow() As Form
        Return mForm
    End Function

    Public Sub SetWindow(ByVal frm As Form)
        mForm = frm
    End Sub

    Public Sub RestoreWindowState()
        ' Each helper catches its own exceptions and shows a message box; On Error Resume Next
        ' also lets this call continue past any other error.
        On Error Resume Next
        RestoreState(mForm, False)
    End Sub

    Public Sub RestoreLayout(ByVal keepState As Boolean)
        On Error Resume Next
        ' Size is restored before position because centering and the screen clamps in
        ' RestorePosition use frm.Width and frm.Height. A -1 argument means there is no explicit
        ' default, so the current size and a centred position are used when nothing is stored.
        RestoreSize(mForm, -1, -1)
        RestorePosition(mForm, -1, -1, False)
        ' When keepState is True, WindowState is left as it is, and RestoreWindowState can apply
        ' it later on its own.
        If Not keepState Then
            RestoreState(mForm, False)
        End If
        mLoaded = True
    End Sub

    Public Sub SaveLayout(ByVal saveSettings As Boolean)
        On Error Resume Next
        If mLoaded Then
            SavePosition(mForm)
            SaveSize(mForm)
            SaveState(mForm)
            ' When saveSettings is False, only the in-memory setting values change; Save() writes
            ' them to storage.
            If saveSettings Then
                GetSettings().Save()
            End If
        End If
    End Sub

    Private Sub SaveSize(ByVal frm As Form)
        Try
            ' Only Normal bounds are stored, so maximizing or minimizing does not replace the last
            ' normal size that the next restore uses.
            If frm.WindowState = FormWindowState.Normal Then
                GetSettings()(frm.Name & StringTable.dd(-201213274)) = frm.Width
                GetSettings()(frm.Name & StringTable.dd(-201213261)) = frm.Height
            End If
        Catch ex As Exception
            MsgBox(StringTable.dd(-201213299) & frm.Name & StringTable.dd(-201213344) & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub RestoreState(ByVal frm As Form, ByVal minimize As Boolean)
        Try
            Dim state As FormWindowState
            ' When minimize is True, the form is forced to Minimized without reading settings; the
            ' callers in this class always pass False.
            If minimize Then
                state = FormWindowState.Minimized
                frm.WindowState = state
            Else
                ' This reads the value under the same key that SaveState writes and casts it to
                ' FormWindowState.
                state = CType(GetSettings()(frm.Name & StringTable.dd(-201213314)), FormWindowState)
                frm.WindowState = state
            End If
            ' A Minimized state also hides the form.
            If state = FormWindowState.Minimized Then
                frm.Hide()
            End If
        Catch ex As Exception
            frm.ResumeLayout()
            MsgBox(StringTable.dd(-201213363) & frm.Name & StringTable.dd(-201213344) & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub SaveState(ByVal frm As Form)
        Try
            ' The state is saved in every window state, unlike size and position.
            GetSettings()(frm.Name & StringTable.dd(-201213314)) = frm.WindowState
        Catch ex As Exception
            frm.ResumeLayout()
            MsgBox(StringTable.dd(-201213402) & frm.Name & StringTable.dd(-201213344) & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub RestoreSize(ByVal frm As Form, ByVal height As Long, ByVal width As Long)
        Dim newHeight, newWidth As String
        Try
            ' A -1 argument falls back to the form's current height. The value is held as a string
            ' and converted back with CInt.
            If height = -1 Then
                newHeight = CStr(frm.Height)
            Else
                newHeight = CStr(height)
            End If
            If width = -1 Then
                newWidth = CStr(frm.Width)
            Else
                newWidth = CStr(width)
            End If
            ' A stored -1 counts as nothing saved, so the fallback above is used; otherwise the
            ' stored value wins. Width follows the same rule, using the key that SaveSize writes.
            If GetSettings()(frm.Name & StringTable.dd(-201213261)) = -1 Then
                frm.Height = CInt(newHeight)
            Else
                frm.Height = CInt(GetSettings()(frm.Name & StringTable.dd(-201213261)))
            End If
            If GetSettings()(frm.Name & StringTable.dd(-201213274)) = -1 Then
                frm.Width = CInt(newWidth)
            Else
                frm.Width = CInt(GetSettings()(frm.Name & StringTable.dd(-201213274)))
            End If
            ' This keeps the resized form on the primary screen. For example, Left 1500 with Width
            ' 800 on a 1920-wide screen gives 2300 > 1920, so Left becomes 1120. A form wider than
            ' the screen ends up with a negative Left.
            If frm.Left < 0 Then
                frm.Left = 0
            End If
            If frm.Left + frm.Width > Screen.PrimaryScreen.Bounds.Width Then
                frm.Left = Screen.PrimaryScreen.Bounds.Width - frm.Width
            End If
            If frm.Top < 0 Then
                frm.Top = 0
            End If
            If frm.Top + frm.Height > Screen.PrimaryScreen.Bounds.Height Then
                frm.Top = Screen.PrimaryScreen.Bounds.Height - frm.Height
            End If
        Catch ex As Exception
            frm.ResumeLayout()
            MsgBox(StringTable.dd(-201213414) & frm.Name & StringTable.dd(-201213344) & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub SavePosition(ByVal frm As Form)
        Try
            If frm.WindowState = FormWindowState.Normal Then
                GetSettings()(frm.Name & StringTable.dd(-201212418)) = frm.Left
                GetSettings()(frm.Name & StringTable.dd(-201212470)) = frm.Top
            End If
        Catch ex As Exception
            MsgBox(StringTable.dd(-201212479) & frm.Name & StringTable.dd(-201213344) & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub RestorePosition(ByVal frm As Form, ByVal left As Long, ByVal top As Long, ByVal allowOffscreen As Boolean)
        Dim newLeft, newTop As Long
        Try
            If left = -1 Then
                ' Centering example: a screen 1920 wide and a form 800 wide give 960 - 400 = 560.
                ' CLng rounds the Double result to the nearest integer, with halves going to even.
                newLeft = CLng(Screen.PrimaryScreen.Bounds.Width / 2 - frm.Width / 2)
            Else
                newLeft = left
            End If
            If top = -1 Then
                newTop = CLng(Screen.PrimaryScreen.Bounds.Height / 2 - frm.Height / 2)
            Else
                newTop = top
            End If
            ' This reads Top under the key that SavePosition writes; a stored -1 means use the
            ' centred fallback.
            If GetSettings()(frm.Name & StringTable.dd(-201212470)) = -1 Then
                frm.Top = CInt(newTop)
            Else
                frm.Top = CInt(GetSettings()(frm.Name & StringTable.dd(-201212470)))
            End If
            If GetSettings()(frm.Name & StringTable.dd(-201212418)) = -1 Then
                frm.Left = CInt(newLeft)
            Else
                frm.Left = CInt(GetSettings()(frm.Name & StringTable.dd(-201212418)))
            End If
            ' These are the same primary-screen clamps that RestoreSize applies; RestoreLayout
            ' always passes False.
            If Not allowOffscreen Then
                If frm.Left < 0 Then
                    frm.Left = 0
                End If
                If frm.Left + frm.Width > Screen.PrimaryScreen.Bounds.Width Then
                    frm.Left = Screen.PrimaryScreen.Bounds.Width - frm.Width
                End If
                If frm.Top < 0 Then
                    frm.Top = 0
                End If
                If frm.Top + frm.Height > Screen.PrimaryScreen.Bounds.Height Then
                    frm.Top = Screen.PrimaryScreen.Bounds.Height - frm.Height
                End If
            End If
        Catch ex As Exception
            MsgBox(StringTable.dd(-201212488) & frm.Name & StringTable.dd(-201213344) & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
