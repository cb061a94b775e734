''' <summary>
''' A settings form that loads semicolon-separated strings from My.Settings into its controls and
''' writes them back in the same field order when saved. start shows the form, then labels its
''' controls from a caller-supplied language array that needs at least twelve entries (indices 0 to
''' 11). The Load handler fills the controls through updateView and updateKnapp. B_spara rebuilds
''' every string from the controls, while B_avbryt closes without writing anything. The five label
''' buttons share hover, leave and press images.
''' </summary>
Public Class MCSetting
    Sub start(ByVal langArr() As String)
        ' Show raises Load on first display, so updateView fills the controls before the texts
        ' below are assigned.
        Me.Show()
        L_0.Text = langArr(0)
        L_1.Text = langArr(1)
        L_2.Text = langArr(2)
        L_3.Text = langArr(3)
        L_4.Text = langArr(4)
        L_5.Text = langArr(5)
        L_6.Text = langArr(6)
        L_7.Text = langArr(7)
        ' Indices are not in label order: L_8 takes entry 10, the save and cancel buttons take 8
        ' and 9, and 11 is appended to the scene save buttons.
        L_8.Text = langArr(10) & " (1-64)"
        B_spara.Text = langArr(8)
        B_avbryt.Text = langArr(9)
        B_sparaS1.Text = langArr(8) & " " & langArr(11)
        B_sparaS2.Text = langArr(8) & " " & langArr(11)
        B_sparaS3.Text = langArr(8) & " " & langArr(11)
    End Sub

    Private Sub Initiera(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        updateView()
        CenterToParent()
    End Sub

    Private Sub updateView()
        ' Any exception, such as a setting with too few fields, silently stops loading, so later
        ' controls keep their designer values.
        Try 'Language setup
            Dim splitVal() As String
            splitVal = My.Settings.LangSupport.Split(";")
            C_lang.DataSource = splitVal
            ' The inner Try keeps a failed language selection from skipping the rest of the
            ' loading.
            Try
                C_lang.SelectedItem = My.Settings.Lang
            Catch ex As Exception
            End Try
            N_titel.Text = My.Settings.Titel
            'Temperature
            splitVal = My.Settings.Temp.Split(";")
            ' Only the exact string "True" checks the box, which matches what saving a Boolean by
            ' concatenation produces.
            If splitVal(0) = "True" Then
                C_temp.Checked = True
            Else
                C_temp.Checked = False
            End If
            A_temp.Text = splitVal(1)
            'Button setup
            updateKnapp(C_1, N_1, A_1, My.Settings.B1)
            updateKnapp(C_2, N_2, A_2, My.Settings.B2)
            updateKnapp(C_3, N_3, A_3, My.Settings.B3)
            updateKnapp(C_4, N_4, A_4, My.Settings.B4)
            updateKnapp(C_5, N_5, A_5, My.Settings.B5)
            updateKnapp(C_6, N_6, A_6, My.Settings.B6)
            updateKnapp(C_7, N_7, A_7, My.Settings.B7)
            splitVal = My.Settings.SceneNo.Split(";")
            V_1.Text = splitVal(0)
            V_2.Text = splitVal(1)
            V_3.Text = splitVal(2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' rad holds "checked;a text;n text", the order B_sparaClick writes; for example "True;5;Lamp"
    ''' checks c, sets a to "5" and n to "Lamp", while a two-field string sets a and leaves n
    ''' unchanged.
    ''' </summary>
    Private Sub updateKnapp(ByVal c As CheckBox, ByVal n As TextBox, ByVal a As TextBox, ByVal rad As String)
        Try
            Dim splitVal() As String
            splitVal = rad.Split(";")
            If splitVal(0) = "True" Then
                c.Checked = True
            Else
                c.Checked = False
            End If
            a.Text = splitVal(1)
            n.Text = splitVal(2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BOver(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_spara.MouseEnter, B_avbryt.MouseEnter, B_sparaS1.MouseEnter, B_sparaS2.MouseEnter, B_sparaS3.MouseEnter
        ' The cast assumes every sender is a Label, which holds for the controls listed in
        ' Handles.
        Dim l1 As Label = eventSender
        l1.Image = My.Resources.Knapp80_over
    End Sub

    Private Sub BOut(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_spara.MouseLeave, B_avbryt.MouseLeave, B_sparaS1.MouseLeave, B_sparaS2.MouseLeave, B_sparaS3.MouseLeave
        Dim l1 As Label = eventSender
        l1.Image = My.Resources.Knapp80_std
    End Sub

    Private Sub BDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_spara.MouseDown, B_avbryt.MouseDown, B_sparaS1.MouseDown, B_sparaS2.MouseDown, B_sparaS3.MouseDown
        Dim l1 As Label = eventSender
        l1.Image = My.Resources.Knapp80_down
    End Sub

    Private Sub B_sparaClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_spara.Click
        Dim L1 As Label = eventSender
        ' Restores the hover image, replacing the pressed image set by BDown.
        L1.Image = My.Resources.Knapp80_over
        My.Settings.Lang = C_lang.Text
        My.Settings.Titel = N_titel.Text
        ' Concatenating a Boolean gives "True" or "False"; a semicolon typed into a text box would
        ' shift fields on the next load.
        My.Settings.Temp = C_temp.Checked & ";" & A_temp.Text
        'Knappar
        My.Settings.B1 = C_1.Checked & ";" & A_1.Text & ";" & N_1.Text
        My.Settings.B2 = C_2.Checked & ";" & A_2.Text & ";" & N_2.Text
        My.Settings.B3 = C_3.Checked & ";" & A_3.Text & ";" & N_3.Text
        My.Settings.B4 = C_4.Checked & ";" & A_4.Text & ";" & N_4.Text
        My.Settings.B5 = C_5.Checked & ";" & A_5.Text & ";" & N_5.Text
        My.Settings.B6 = C_6.Checked & ";" & A_6.Text & ";" & N_6.Text
        My.Settings.B7 = C_7.Checked & ";" & A_7.Text & ";" & N_7.Text
        'Scen
        My.Settings.SceneNo = V_1.Text & ";" & V_2.Text & ";" & V_3.Text
        Me.Close()
    End Sub

    Private Sub B_avbrytClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_avbryt.Click
        Dim L1 As Label = eventSender
        L1.Image = My.Resources.Knapp80_over
        ' Nothing is written, so the stored settings are reloaded unchanged the next time the form
        ' loads.
        Me.Close()
    End Sub
End Class
