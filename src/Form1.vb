' A number-memory game form. The start handler reads the row and column counts, fills RandomArray
' with the numbers 1 to rows×columns in random order without repeats, and shows them on a grid of
' buttons for a set number of seconds. It then rebuilds the same grid with blank buttons. Each
' click hides its button and compares the running counter check with the number stored in the
' button's Tag; a mismatch clears the grid and shows an error label.
Imports System.Windows.Forms

Public Class Form1
    Private zmax, smax As Integer               ' Dim Indizes der Buttons
    Private flag As Boolean                     ' Anzeige der Buttons Hintergrund, Text
    Private RandomArray() As Integer            ' Arrayanzeige der heruntergezählten Buttons
    ''' <summary>
    ''' Reset to 0 after the blank grid is shown, so the nth click is expected to hit the button
    ''' tagged n.
    ''' </summary>
    Private check As Integer                    ' Zähler der angeklickten und richtigen Buttons


    Function GetRandom(ByVal min As Integer, ByVal max As Integer) As Integer
        Try
            Dim Rand As Integer                                                    ' Randomzahl
            Randomize()
            Randomize()
            ' Rnd lies in [0,1), so the product covers [min, max+1) and CInt rounds it. For
            ' example, min 1, max 4 and Rnd 0.9 give 4.6, which becomes 5; the loop below rejects
            ' such values and redraws.
            Rand = CInt(min + ((max - min + 1) * Rnd()))
            Do Until Rand >= min AndAlso Rand <= max
                Randomize()
                Rand = CInt(min + ((max - min + 1) * Rnd()))
            Loop
            Return Rand
        Catch ex As Exception
            ' Any exception makes the function fall back to min.
            GetRandom = min
        End Try

    End Function

    Private Sub createRandomArray(ByVal Anz As Integer, ByVal max As Integer)   ' Erzeuge ein Random Array ohne doppelte Zahlen
        ' ReDim gives indices 0..Anz; slot 0 stays unused and the numbers go into slots 1..Anz.
        ReDim RandomArray(Anz)
        Dim i, Rand, j As Integer
        Dim ende As Boolean
        i = 0
        Do While i < Anz
            i += 1
            Do
                Rand = GetRandom(1, max)
                ende = True
                ' Compares the draw against the slots already filled and redraws on a duplicate.
                ' With max = Anz, as the start handler passes, the result is a permutation such as
                ' 2, 3, 1 for Anz 3.
                For j = 1 To i - 1
                    If RandomArray(j) = Rand Then
                        ende = False
                        Exit For
                    End If
                Next
            Loop Until ende = True
            RandomArray(i) = Rand
        Loop
    End Sub
    '##############################################################
    Private Sub createArrayButtons(ByVal x0 As Integer, ByVal y0 As Integer, ByVal b As Integer, ByVal h As Integer, ByVal zmax As Integer, ByVal smax As Integer, ByVal flag As Boolean)

        ' Erzeuge ein Random Array von Buttons mit fortlaufenden Nummerierung als Buttontext
        Dim i As Integer                                ' für fortlaufende Nummerierung
        ' Starts at slot 1; in row-major order, the button at row z, column s gets slot
        ' z*smax+s+1.
        i = 1
        ' Controls.Clear only removes the old buttons, so they and their fonts are disposed first.
        disposeControls()
        GroupBox1.Controls.Clear()
        Dim My_Button As Button                         ' Dim eines Objekts
        For z = 0 To zmax - 1
            For s = 0 To smax - 1
                My_Button = New Button                  ' Erstelle Objekte mit Standarteigenschaften
                With My_Button
                    ' With x0 10, y0 15 and 50×50 buttons, row 1, column 2 lands at (110, 65).
                    .Bounds = New Rectangle(New Point(x0 + s * b, y0 + z * h), New Size(b, h))
                    GroupBox1.Controls.Add(My_Button)
                    If flag = False Then
                        .Tag = RandomArray(i).ToString      ' speichere die Nummer in Eigenschaft Tag
                        .Text = RandomArray(i).ToString     ' zeige die Nummer als Text
                        .BackColor = Color.LightGray        ' Farbe der Button auf grau setzen
                        .Font = New Drawing.Font("Tahoma", 14, FontStyle.Bold Or FontStyle.Italic)

                    Else
                        ' The Tag keeps the number even though the text is blank, so clicks are
                        ' judged by the Tag.
                        .Tag = RandomArray(i).ToString      ' speichere die Nummer in Eigenschaft Tag
                        .Text = ""                          ' Der Knopf soll keinen Text haben
                        .BackColor = Color.LightGray        ' Farbe der Button auf grau setzen
                    End If
                    i = i + 1
                    AddHandler .Click, AddressOf Me.btn_Click
                End With
            Next s
        Next z
    End Sub
    '###################################################
    Private Sub disposeControls()                       ' Gib die Controls der GroupBox und ihre eigenen Fonts frei
        ' Copies the collection first, because disposing a control removes it from
        ' GroupBox1.Controls during the loop.
        For Each alt As Control In GroupBox1.Controls.Cast(Of Control).ToArray()
            ' Buttons without their own font return the GroupBox font, which must not be disposed.
            If alt.Font IsNot GroupBox1.Font Then alt.Font.Dispose()
            alt.Dispose()
        Next
    End Sub
    '###################################################
    Private Sub Delay(ByVal zeit As Integer)
        Dim Startzeit As Integer
        Startzeit = System.Environment.TickCount
        ' Waits zeit milliseconds while DoEvents keeps the form painting and handling messages.
        While System.Environment.TickCount - Startzeit < zeit
            System.Windows.Forms.Application.DoEvents()
        End While

    End Sub
    '############################################################################################
    Private Sub btn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim my_button As Button = CType(sender, System.Windows.Forms.Button)
        Dim meinLabel As New Label
        If my_button.Tag.ToString <> "" Then
            ' wenn über b_click die Tag Eigenschaft vom Button gelesen wird muß er unsichtbar werden.
            my_button.Visible = False
            check += 1
            ' The counter value is the expected number. For example, the third click shows
            ' "richtig" only on the button tagged 3.
            If check = CInt(my_button.Tag) Then
                ToolStripStatusLabel1.Text = "richtig"
            Else
                ToolStripStatusLabel1.Text = "Fehler!"
                ' On a wrong click the whole grid is replaced by a single error label.
                disposeControls()
                GroupBox1.Controls.Clear()
                GroupBox1.Controls.Add(meinLabel)
                meinLabel.Bounds = New Rectangle(130, 100, 200, 60)
                meinLabel.Font = New Drawing.Font("Tahoma", 18, FontStyle.Bold Or FontStyle.Italic)
                meinLabel.Text = "Fehler!"
            End If

        End If
    End Sub

    '*********************************************************
    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStart.Click
        zmax = Convert.ToInt32(nudZeilen.Value)
        smax = Convert.ToInt32(nudSpalten.Value)

        ToolStripStatusLabel1.Text = "Die richtige Zahlenreihenfolge bitte merken!"

        createRandomArray(zmax * smax, zmax * smax)
        createArrayButtons(10, 15, 50, 50, zmax, smax, False)
        ' The numeric box gives seconds; 2.5 becomes 2500 ms.
        Delay(Convert.ToInt32(nudTime.Value * 1000))                    ' Zeit(ms) In der Spielphase sichtbar Zahlenlotto
        ' Reuses the same RandomArray, so each number stays at its shown position while the text
        ' is hidden.
        createArrayButtons(10, 15, 50, 50, zmax, smax, True)

        ToolStripStatusLabel1.Text = "Die richtige Zahlenreihenfolge bitte nacheinander anklicken"
        check = 0

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        Dim msg As String
        msg = "Zahlen merken" & vbCrLf & vbCrLf _
            & "Version 1.0" & vbCrLf & vbCrLf _
            & "Copyright © by Jonas Beispiel"
        ' Shows the game name and version in an information box.
        MsgBox(msg, MsgBoxStyle.Information, Me.AcceptButton)
    End Sub
End Class
