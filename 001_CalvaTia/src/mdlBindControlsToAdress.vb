Imports System.Windows.Forms
Imports System.Data.SqlClient

Module mdlBindControlsToAdress
    ''' <summary>
    ''' Highlight colour shared by every bound input while it has focus. Losing focus always
    ''' sets White, not the control's earlier colour.
    ''' </summary>
    Dim myColor As Color = Color.FromArgb(174, 231, 232)

    ''' <summary>
    ''' Wires focus handlers onto the direct children of BiningObject only, so controls inside
    ''' panels or group boxes are not reached. BiningObject is late bound and must expose
    ''' Controls. Calling this twice on one form adds every handler twice.
    ''' </summary>
    Sub BindControlsToAdress(ByVal BiningObject As Object)
        Dim ctrl As Control
        Dim ctrlType As String

        For Each ctrl In BiningObject.Controls
            ' The full type name is compared exactly, so controls of a derived class get no
            ' handlers.
            ctrlType = ctrl.GetType().ToString()

            If ctrlType = "System.Windows.Forms.TextBox" Then
                AddHandler ctrl.GotFocus, AddressOf txtGotFocus
                AddHandler ctrl.LostFocus, AddressOf txtLostFocus
            ElseIf ctrlType = "System.Windows.Forms.ComboBox" Then
                AddHandler ctrl.GotFocus, AddressOf cbGotFocus
                AddHandler ctrl.LostFocus, AddressOf cbLostFocus
            ElseIf ctrlType = "System.Windows.Forms.DateTimePicker" Then
                AddHandler ctrl.GotFocus, AddressOf dtGotFocus
                AddHandler ctrl.LostFocus, AddressOf dtLostFocus
            ElseIf ctrlType = "System.Windows.Forms.MaskedTextBox" Then
                AddHandler ctrl.GotFocus, AddressOf mskGotFocus
                AddHandler ctrl.LostFocus, AddressOf mskLostFocus
            ElseIf ctrlType = "System.Windows.Forms.NumericUpDown" Then
                AddHandler ctrl.GotFocus, AddressOf nuGotFocus
                AddHandler ctrl.LostFocus, AddressOf nuLostFocus
            End If
        Next
    End Sub

    Private Sub txtGotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        tb.BackColor = myColor
        ' Selecting the whole text on entry lets typing replace the old value.
        If tb.CanSelect Then
            tb.Select(0, tb.Text.Length)
        End If
    End Sub

    Private Sub txtLostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        tb.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Combo boxes only change colour; their text is not selected.
    ''' </summary>
    Private Sub cbGotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim cb As ComboBox
        cb = CType(sender, ComboBox)
        cb.BackColor = myColor
    End Sub

    Private Sub cbLostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim cb As ComboBox
        cb = CType(sender, ComboBox)
        cb.BackColor = Color.White
    End Sub

    Private Sub dtGotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim dt As DateTimePicker
        dt = CType(sender, DateTimePicker)
        dt.BackColor = myColor
    End Sub

    Private Sub dtLostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim dt As DateTimePicker
        dt = CType(sender, DateTimePicker)
        dt.BackColor = Color.White
    End Sub

    Private Sub mskGotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim msk As MaskedTextBox
        msk = CType(sender, MaskedTextBox)
        msk.BackColor = myColor
        If msk.CanSelect Then
            msk.Select(0, msk.Text.Length)
        End If
    End Sub

    Private Sub mskLostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim msk As MaskedTextBox
        msk = CType(sender, MaskedTextBox)
        msk.BackColor = Color.White
    End Sub

    Private Sub nuGotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim nu As NumericUpDown
        nu = CType(sender, NumericUpDown)
        nu.BackColor = myColor
        If nu.CanSelect Then
            nu.Select(0, nu.Text.Length)
        End If
    End Sub

    Private Sub nuLostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim nu As NumericUpDown
        nu = CType(sender, NumericUpDown)
        nu.BackColor = Color.White
    End Sub

End Module
