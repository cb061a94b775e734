''' <summary>
''' Drives a borderless form that shows a temperature reading and labels used as buttons, each bound
''' to a KNX group address that it reads from or writes to. On load it reads text strings from a
''' Lang_ file, then takes titles, addresses, visibility and scene numbers from My.Settings, opens a
''' KNX connection and reads the current states. Incoming KNX events are routed by address to the
''' temperature label or to the toggle buttons B_4 to B_6, and are moved onto the UI thread first.
''' The arrays bAdress and bStat are indexed by the number after "B_" in each label name, with index
''' 0 kept for the temperature address, so the labels must keep names of that form. The settings and
''' about forms are made modal by hand: this form is disabled when one opens, and its FormClosed
''' handler enables it again.
''' </summary>
Public Class MiniController
    'ANPASSA FÖR NY VERSION!
    Dim produktFamilj As String = "MiniController"
    ''' <summary>
    ''' Both product values are passed to knx.open.
    ''' </summary>
    Dim produktVersion As String = "mico20"

    ''' <summary>
    ''' Drag state for the borderless form: set on a TopPane mouse down and cleared on mouse up.
    ''' moveX and moveY hold the press point in TopPane coordinates.
    ''' </summary>
    Dim moveStatus As Boolean
    Dim moveX As Integer = 0
    Dim moveY As Integer = 0

    ''' <summary>
    ''' Declared WithEvents so that eventHandler can receive KNX_event.
    ''' </summary>
    WithEvents knx As KNX_gateway.KNX_connection
    Private conv As DPT_info.DPT_info.DPT_conversion

    ''' <summary>
    ''' Set only when the result of knx.open does not start with "|x|". It decides whether states
    ''' are read at start.
    ''' </summary>
    Dim KNXAktiv As Boolean = False

    ''' <summary>
    ''' Index 0 holds the temperature address, and 1 to 7 hold the addresses of B_1 to B_7. They are
    ''' filled by updateView and updateKnapp.
    ''' </summary>
    Dim bAdress() As String = {"", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' On/off state of the toggle buttons. Only entries 4 to 6 are set or read.
    ''' </summary>
    Dim bStat() As Boolean = {False, False, False, False, False, False, False, False}
    ''' <summary>
    ''' Scene numbers from the SceneNo setting. Entry n-1 belongs to button B_n, for n from 1 to 3.
    ''' </summary>
    Dim sValue() As String = {"", "", ""}

    ''' <summary>
    ''' Filled by getLangSettings from lines such as "Main12=text", which lands in entry 12. A key
    ''' index above 21 throws inside getLangSettings.
    ''' </summary>
    Dim langMain() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    Dim langSetting() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Child forms. A new instance is made each time one is opened.
    ''' </summary>
    Private mcS As MCSetting
    Private mcO As MCOm

    ''' <summary>
    ''' Both delegates match the signatures of setTempStatus and setKnappStatus, so that those
    ''' methods can Invoke themselves.
    ''' </summary>
    Delegate Sub setTempStatusCallback(ByVal obj As Object, ByVal data As Object)
    Delegate Sub setKnappStatusCallback(ByVal obj As Object, ByVal data As Object)

    ''' <summary>
    ''' The order of steps matters. The language strings come first because every log line uses
    ''' langMain. updateView must fill bAdress before readStatus reads from those addresses.
    ''' </summary>
    Private Sub Initiera(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        getLangSettings() 'Hämtar lang_x.tbx filen

        T_progName.Text = "MiniController " & langMain(0) & " KNX"

        T_log.ReadOnly = True
        addLog(langMain(1) & " " & Now(), True)

        updateView()

        Try
            ' A missing or unreadable Bakgrund.jpg in the working directory is ignored, and the
            ' image set in the designer stays. The PictureBox gets a 32-bit copy: Mono's libgdiplus
            ' paints no 24-bit image (a JPEG) at least as large as the box.
            Bakgrund.Image = New Bitmap(Image.FromFile(IO.Path.Combine(Environment.CurrentDirectory, "Bakgrund.jpg")))
        Catch ex As Exception
        End Try

        conv = New DPT_info.DPT_info.DPT_conversion

        knx = New KNX_gateway.KNX_connection 'new KNX connection
        Dim resultat As String = knx.open("zalvaRo", produktFamilj, produktVersion, False) 'false=not write values

        If Not resultat.StartsWith("|x|") Then
            KNXAktiv = True
        End If

        ' When the connection fails, nothing is read. knx is still assigned, though, so the click
        ' handlers still call knx.write.
        If KNXAktiv Then
            addLog(langMain(8) & " " & langMain(9) & "...", True)

            readStatus()

            addLog(langMain(10) & " " & langMain(5) & "!", True)

            If knx.getDemo Then
                addLog(langMain(11) & " " & langMain(12) & " KNX (demo)", True)
                addLog(langMain(16) & " " & langMain(17) & " 15/7/1 " & langMain(0) & " 5 min", False)
            Else
                addLog(langMain(11) & " " & langMain(12) & " KNX", True)
            End If
        Else
            addLog("X: " & langMain(6) & " " & langMain(7) & " " & langMain(13) & "!", True)
        End If
    End Sub

    ''' <summary>
    ''' Only the addresses in entries 0, 4, 5 and 6 are handled, and events for any other address
    ''' are ignored. Checks stop at the first match: if the temperature and B_4 share an address,
    ''' only the temperature label is updated.
    ''' </summary>
    Private Sub eventHandler(ByVal adress As String, ByVal data As Object) Handles knx.KNX_event
        If adress = bAdress(0) Then
            setTempStatus(T_temp, data)
        ElseIf adress = bAdress(4) Then
            setKnappStatus(B_4, data)
        ElseIf adress = bAdress(5) Then
            setKnappStatus(B_5, data)
        ElseIf adress = bAdress(6) Then
            setKnappStatus(B_6, data)
        End If
    End Sub

    ''' <summary>
    ''' Decodes the data as KNX type 9.001 and shows it with one decimal. obj is late bound and is
    ''' expected to be a control with InvokeRequired and Text.
    ''' </summary>
    Private Sub setTempStatus(ByVal obj As Object, ByVal data As Object)
        If obj.InvokeRequired Then
            Dim d As New setTempStatusCallback(AddressOf setTempStatus)
            ' Calls this same method again on the UI thread. Me.Invoke blocks the caller until
            ' that call has finished.
            Me.Invoke(d, New Object() {obj, data})
        Else
            Try
                'Temperaturavläsning. Konvertera rådata och korta ned till 1 decimal.
                Dim value As String = conv.fromDPT("9.001", data, False)
                ' The value is cut at the first comma, not rounded. For example "21,456" gives pos
                ' 2, and 6 - 2 >= 3, so the result is "21,4". A value without a comma stays whole.
                Dim pos As Integer = value.IndexOf(",")
                If pos >= 0 AndAlso value.Length - pos >= 3 Then
                    value = value.Substring(0, pos + 2)
                End If
                ' Chr(176) adds the degree sign. Any failure in the Try leaves the label's
                ' previous text in place.
                obj.Text = value & " " & Chr(176) & "C"
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Decodes the data as KNX type 1.001 and sets both bStat and the standard image for the
    ''' button. A value other than "0" or "1", or a failing conversion, leaves both unchanged.
    ''' </summary>
    Private Sub setKnappStatus(ByVal obj As Object, ByVal data As Object)
        If obj.InvokeRequired Then
            Dim d As New setKnappStatusCallback(AddressOf setKnappStatus)
            Me.Invoke(d, New Object() {obj, data})
        Else
            Dim bNr As Integer = getBNr(obj.Name)

            Try
                Dim value As String = conv.fromDPT("1.001", data)

                If value = "0" Then
                    bStat(bNr) = False
                    obj.Image = My.Resources.KnappOff_std
                ElseIf value = "1" Then
                    bStat(bNr) = True
                    obj.Image = My.Resources.KnappOn_std
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads the current values synchronously through knx.read. A failed temperature read is
    ''' logged, and the three button reads still run. Each of those logs its own failure.
    ''' </summary>
    Private Sub readStatus()
        Try
            setTempStatus(T_temp, knx.read(bAdress(0)))
        Catch ex As Exception
            addLog("X: " & langMain(6) & " " & langMain(7) & " " & langMain(15) & " (Temp-" & bAdress(0) & ")!", False)
        End Try

        readKnappStatus(B_4)
        readKnappStatus(B_5)
        readKnappStatus(B_6)
    End Sub

    ''' <summary>
    ''' Uses the same "0"/"1" mapping as setKnappStatus, but pulls the value with knx.read instead
    ''' of taking it from an event.
    ''' </summary>
    Private Sub readKnappStatus(ByVal obj As Label)
        Dim bNr As Integer = getBNr(obj.Name)
        Try
            Dim value As String = conv.fromDPT("1.001", knx.read(bAdress(bNr)))
            If value = "0" Then
                bStat(bNr) = False
                obj.Image = My.Resources.KnappOff_std
            ElseIf value = "1" Then
                bStat(bNr) = True
                obj.Image = My.Resources.KnappOn_std
            End If
        Catch ex As Exception
            addLog("X: " & langMain(6) & " " & langMain(7) & " " & langMain(15) & " (" & obj.Name & "-" & bAdress(bNr) & ")!", False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file named by My.Settings.Lang, one "Key=Text" per line. Only the text between the
    ''' first and second "=" is kept. Keys that start with neither Main nor Setting are skipped.
    ''' </summary>
    Private Sub getLangSettings()
        Dim sr As System.IO.StreamReader = Nothing
        Try
            sr = New System.IO.StreamReader("Lang_" & My.Settings.Lang & ".tbx")

            Dim line As String = ""
            Dim temp() As String

            Do
                line = sr.ReadLine
                If Not line Is Nothing Then
                    temp = line.Split("=")
                    ' For the "swe" setting, ASCII digraphs are turned into Swedish letters, so
                    ' "Staeng" becomes "Stäng". "aa" is replaced first.
                    If My.Settings.Lang = "swe" Then
                        Try
                            temp(1) = temp(1).Replace("aa", "å")
                            temp(1) = temp(1).Replace("ae", "ä")
                            temp(1) = temp(1).Replace("oe", "ö")
                        Catch ex As Exception
                        End Try
                    End If
                    If temp(0).StartsWith("Main") Then
                        ' The key "Main12" gives Substring(4) "12", which stores the text in
                        ' langMain(12). A line with no "=" throws here once its key matches.
                        langMain(CInt(temp(0).Substring(4))) = temp(1)
                    ElseIf temp(0).StartsWith("Setting") Then
                        langSetting(CInt(temp(0).Substring(7))) = temp(1)
                    End If
                End If
            Loop Until line Is Nothing

            sr.Close()
        Catch ex As Exception
            ' Any exception in the Try, not only a missing file, leads to this message and closes
            ' the form.
            If Not sr Is Nothing Then sr.Close()
            MsgBox("FileNotFound: " & "Lang_" & My.Settings.Lang & ".tbx!" & vbCrLf & "Program will close!")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Everything runs in one Try, so a failure part way through skips the steps after it. The
    ''' status line is not changed here.
    ''' </summary>
    Private Sub updateView()
        addLog(langMain(2) & " " & langMain(3) & "...", False)
        Try
            T_titel.Text = My.Settings.Titel

            Dim temp() As String

            ' The Temp setting has the form "visible;address". Only the exact text "True" makes
            ' the reading visible, and any other text hides it.
            temp = My.Settings.Temp.Split(";")
            If temp(0) = "True" Then
                T_temp.Visible = True
                I_temp.Visible = True
            Else
                T_temp.Visible = False
                I_temp.Visible = False
            End If
            bAdress(0) = temp(1)

            updateKnapp(B_1, My.Settings.B1)
            updateKnapp(B_2, My.Settings.B2)
            updateKnapp(B_3, My.Settings.B3)
            updateKnapp(B_4, My.Settings.B4)
            updateKnapp(B_5, My.Settings.B5)
            updateKnapp(B_6, My.Settings.B6)
            updateKnapp(B_7, My.Settings.B7)

            ' SceneNo must have at least three ";"-separated parts, or the failure is logged and
            ' sValue keeps its older values.
            temp = My.Settings.SceneNo.Split(";")
            sValue(0) = temp(0)
            sValue(1) = temp(1)
            sValue(2) = temp(2)

            addLog(langMain(4) & " " & langMain(5) & "!", False)
        Catch ex As Exception
            addLog("X: " & langMain(6) & " " & langMain(7) & " " & langMain(4) & "!", False)
        End Try
    End Sub

    ''' <summary>
    ''' A row has the form "visible;address;caption". Errors are caught here, so updateView carries
    ''' on with the next button. Visibility is set before the address is read, so a short row still
    ''' shows or hides the label.
    ''' </summary>
    Private Sub updateKnapp(ByVal obj As Label, ByVal rad As String)
        Try
            Dim temp() As String = rad.Split(";")
            If temp(0) = "True" Then
                obj.Visible = True
            Else
                obj.Visible = False
            End If
            bAdress(getBNr(obj.Name)) = temp(1)
            obj.Text = temp(2)
        Catch ex As Exception
            addLog("X: " & langMain(7) & " " & langMain(8) & " " & langMain(5) & "!", False)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a label name to its control. Any other name returns Nothing.
    ''' </summary>
    Private Function getBComp(ByVal namn As String) As Label
        Select Case namn
            Case "B_1"
                Return B_1
            Case "B_2"
                Return B_2
            Case "B_3"
                Return B_3
            Case "B_4"
                Return B_4
            Case "B_5"
                Return B_5
            Case "B_6"
                Return B_6
            Case "B_7"
                Return B_7
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Takes the digits after "B_". For example, "B_5" gives 5, which is the index used in bAdress
    ''' and bStat.
    ''' </summary>
    Private Function getBNr(ByVal namn As String) As Integer
        Return CInt(namn.Substring(2))
    End Function

    ''' <summary>
    ''' Every message goes to the log. Only messages with stat set to True also replace the status
    ''' line.
    ''' </summary>
    Private Sub addLog(ByVal text As String, ByVal stat As Boolean)
        If stat Then
            T_status.Text = text
        End If
        T_log.AppendText(text & vbCrLf)
    End Sub

    ''' <summary>
    ''' Runs when the settings form closes. It removes the links that SettingClick added, reloads
    ''' the view from My.Settings, reads the states again and then enables this form.
    ''' </summary>
    Private Sub settingChange(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        RemoveHandler mcS.FormClosed, AddressOf Me.settingChange
        RemoveHandler mcS.B_sparaS1.Click, AddressOf Me.saveScene
        RemoveHandler mcS.B_sparaS2.Click, AddressOf Me.saveScene
        RemoveHandler mcS.B_sparaS3.Click, AddressOf Me.saveScene

        updateView()
        readStatus()

        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the value typed in V_n to the address typed in A_n of the settings form. A failed
    ''' conversion or write is ignored. The sender must be a Label, or the CType throws.
    ''' </summary>
    Private Sub saveScene(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim btn As Label = CType(eventSender, Label)

        Try
            Select Case btn.Name
                Case "B_sparaS1"
                    ' V_1 must hold an integer, else nothing is sent. 127 is added before the
                    ' write, so 1 goes out as 128 and 5 as 132.
                    knx.write(mcS.A_1.Text, CInt(mcS.V_1.Text) + 127, False)
                Case "B_sparaS2"
                    knx.write(mcS.A_2.Text, CInt(mcS.V_2.Text) + 127, False)
                Case "B_sparaS3"
                    knx.write(mcS.A_3.Text, CInt(mcS.V_3.Text) + 127, False)
            End Select
        Catch ex As Exception
        End Try

        ' The hover image is set even when nothing was sent.
        btn.Image = My.Resources.Knapp80_over
    End Sub

    ''' <summary>
    ''' Only enables this form again. The about form needs no other cleanup.
    ''' </summary>
    Private Sub omClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        RemoveHandler mcO.FormClosed, AddressOf Me.omClosed

        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' B_1 to B_3 and B_7 use the plain button images, which carry no state. B_4 to B_6 use the B46
    ''' handlers instead.
    ''' </summary>
    Private Sub B13Over(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_1.MouseEnter, B_2.MouseEnter, B_3.MouseEnter, B_7.MouseEnter
        Dim btn As Label = CType(eventSender, Label)
        btn.Image = My.Resources.Knapp80_over
    End Sub

    Private Sub B13Out(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_1.MouseLeave, B_2.MouseLeave, B_3.MouseLeave, B_7.MouseLeave
        Dim btn As Label = CType(eventSender, Label)
        btn.Image = My.Resources.Knapp80_std
    End Sub

    Private Sub B13Down(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_1.MouseDown, B_2.MouseDown, B_3.MouseDown, B_7.MouseDown
        Dim btn As Label = CType(eventSender, Label)
        btn.Image = My.Resources.Knapp80_down
    End Sub

    Private Sub B13Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_1.Click, B_2.Click, B_3.Click
        Dim btn As Label = CType(eventSender, Label)
        ' The configured scene number goes out one lower, so a setting of 1 is written as 0. A
        ' number that is not an integer sends nothing.
        Try
            ' For B_2, getBNr gives 2, so the write goes to bAdress(2) with sValue(1). If
            ' sValue(1) is "4", the value written is 3.
            knx.write(bAdress(getBNr(btn.Name)), CInt(sValue(getBNr(btn.Name) - 1)) - 1, False)
        Catch ex As Exception
        End Try
        btn.Image = My.Resources.Knapp80_over
    End Sub

    ''' <summary>
    ''' This write has no Try around it. Right after the write, B_4 to B_6 are read again so that
    ''' their images show the current states.
    ''' </summary>
    Private Sub B7Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_7.Click
        Dim btn As Label = CType(eventSender, Label)
        knx.write(bAdress(getBNr(btn.Name)), 0, True)
        btn.Image = My.Resources.Knapp80_over

        readKnappStatus(B_4)
        readKnappStatus(B_5)
        readKnappStatus(B_6)
    End Sub

    Private Sub B46Over(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_4.MouseEnter, B_5.MouseEnter, B_6.MouseEnter
        Dim btn As Label = CType(eventSender, Label)
        If bStat(getBNr(btn.Name)) Then
            btn.Image = My.Resources.KnappOn_over
        Else
            btn.Image = My.Resources.KnappOff_over
        End If
    End Sub

    Private Sub B46Out(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_4.MouseLeave, B_5.MouseLeave, B_6.MouseLeave
        Dim btn As Label = CType(eventSender, Label)
        If bStat(getBNr(btn.Name)) Then
            btn.Image = My.Resources.KnappOn_std
        Else
            btn.Image = My.Resources.KnappOff_std
        End If
    End Sub

    Private Sub B46Down(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_4.MouseDown, B_5.MouseDown, B_6.MouseDown
        Dim btn As Label = CType(eventSender, Label)
        If bStat(getBNr(btn.Name)) Then
            btn.Image = My.Resources.KnappOn_down
        Else
            btn.Image = My.Resources.KnappOff_down
        End If
    End Sub

    ''' <summary>
    ''' Sends the opposite of the local state, then updates bStat and the image at once without
    ''' waiting for a KNX event. A later event for the same address overwrites them through
    ''' setKnappStatus.
    ''' </summary>
    Private Sub B46Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_4.Click, B_5.Click, B_6.Click
        Dim btn As Label = CType(eventSender, Label)
        Dim bNr As Integer = getBNr(btn.Name)

        If bStat(bNr) Then
            knx.write(bAdress(bNr), "0", True)
            bStat(bNr) = False
            btn.Image = My.Resources.KnappOff_over
        Else
            knx.write(bAdress(bNr), "1", True)
            bStat(bNr) = True
            btn.Image = My.Resources.KnappOn_over
        End If
    End Sub

    ''' <summary>
    ''' The handlers are attached before the form starts, so the save buttons and the close event
    ''' already reach this form. Disabling this form blocks input until settingChange runs.
    ''' </summary>
    Private Sub SettingClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_setting.Click
        mcS = New MCSetting
        AddHandler mcS.B_sparaS1.Click, AddressOf Me.saveScene
        AddHandler mcS.B_sparaS2.Click, AddressOf Me.saveScene
        AddHandler mcS.B_sparaS3.Click, AddressOf Me.saveScene
        AddHandler mcS.FormClosed, AddressOf Me.settingChange

        Me.Enabled = False
        mcS.start(langSetting)
    End Sub

    ''' <summary>
    ''' Same modal pattern as SettingClick: disabled here and enabled again in omClosed.
    ''' </summary>
    Private Sub OmClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_om.Click
        mcO = New MCOm
        AddHandler mcO.FormClosed, AddressOf Me.omClosed

        Me.Enabled = False
        mcO.Show()
    End Sub

    ''' <summary>
    ''' Clicking the status line shows or hides the full log.
    ''' </summary>
    Private Sub StatusClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_status.Click
        If Not T_log.Visible Then
            T_log.Visible = True
        Else
            T_log.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The mouse position is relative to TopPane, which moves with the form, so the form follows
    ''' the pointer. If the press was at (10,5) and the mouse is now at (14,5), the form moves 4
    ''' pixels right.
    ''' </summary>
    Private Sub MoveForm(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TopPane.MouseMove
        If moveStatus Then
            Me.SetDesktopLocation(Me.Location.X + eventArgs.X - moveX, Me.Location.Y + eventArgs.Y - moveY)
        End If
    End Sub

    Private Sub TopPaneDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TopPane.MouseDown
        moveStatus = True
        moveX = eventArgs.X
        moveY = eventArgs.Y
    End Sub

    Private Sub TopPaneUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TopPane.MouseUp
        moveStatus = False
    End Sub

    Private Sub CloseOver(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_close.MouseEnter
        B_close.Image = My.Resources.Close_over
    End Sub

    Private Sub CloseOut(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_close.MouseLeave
        B_close.Image = My.Resources.Close_std
    End Sub

    Private Sub CloseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_close.MouseDown
        B_close.Image = My.Resources.Close_down
    End Sub

    ''' <summary>
    ''' The KNX connection is closed before the form.
    ''' </summary>
    Private Sub CloseClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_close.Click

        addLog(langMain(14) & "...", True)
        B_close.Image = My.Resources.Close_over
        knx.close()
        Me.Close()

    End Sub

    Private Sub MiniOver(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_mini.MouseEnter
        B_mini.Image = My.Resources.Minimize_over
    End Sub

    Private Sub MiniOut(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_mini.MouseLeave
        B_mini.Image = My.Resources.Minimize_std
    End Sub

    Private Sub MiniDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles B_mini.MouseDown
        B_mini.Image = My.Resources.Minimize_down
    End Sub

    ''' <summary>
    ''' The image is reset to the hover state before minimizing, because no MouseLeave follows the
    ''' click.
    ''' </summary>
    Private Sub MiniClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles B_mini.Click
        B_mini.Image = My.Resources.Minimize_over
        Me.WindowState = FormWindowState.Minimized
    End Sub

End Class
