' A higher-or-lower card game: the start button draws and shows a random card, then keeps asking
' whether the next card is higher, drawing and scoring each guess until one is wrong. The shared
' fields carry the card between kort, utskrift and jämför, and the loop stops when jämför clears
' svar.
#Region "Imports statements"

Imports System.Math

#End Region
Public Class Form1

    '' Global ===================================================================
#Region "Variabel"

    Private färg As String
    Private valör As String
    Private förraValör As Integer
    Private AntalRätt As Integer
    Private valören As Integer
    Private Gissning As Integer
    Private svar As Boolean


#End Region '==================================================================


    Private Sub btStart_Click(ByVal sender As System.Object, _
       ByVal e As System.EventArgs) Handles btStart.Click

        ' 2. Välj kort - datorn
        kort()
        ' 3. Skriv ut kort
        utskrift()
        svar = True
        While svar
            ' 5. Gissa kort: lägre eller högre? - användaren
            Gissning = MsgBox("Är nästa kort högre?, " & _
                              "Ja - högre, Nej - lägre", MsgBoxStyle.YesNo, "Gissa")
            jämför()
        End While

    End Sub

    Private Sub utskrift()
        tbfärg.Text = färg
        tbValör.Text = valör
    End Sub

    Private Sub jämför()

        ' Before the card is replaced, rank it with Ace high, so King (0) becomes 13 and Ace (1)
        ' becomes 14.
        Select Case valören
            Case 0
                förraValör = 13

            Case 1
                förraValör = 14

            Case 2 To 14
                förraValör = valören

        End Select


        kort()
        utskrift()


        ' Om "gissningen" är rätt höj antal rätt med 1
        If valören = 0 Then valören = 13
        If valören = 1 Then valören = 14

        ' Equal ranks match neither branch, so a tie ends the round like a wrong guess; after an
        ' Ace (14), Yes never scores.
        If Gissning = MsgBoxResult.Yes And valören > förraValör Then
            AntalRätt += 1
        ElseIf Gissning = MsgBoxResult.No And valören < förraValör Then
            AntalRätt += 1
        Else
            MsgBox("Du svarade rätt : " & AntalRätt & " gånger")
            svar = False
            AntalRätt = 0
        End If

    End Sub

    Private Sub kort()
        Dim kortnr As Byte

        Randomize()
        ' Int(Rnd() * 52 + 1) yields 1 to 52; e.g. 40 gives Hjärter, and 40 Mod 13 = 1, an Ace.
        kortnr = CByte(Int(Rnd() * 52 + 1))

        ' Tilldela färger
        If kortnr <= 13 Then
            färg = "Klöver"
        ElseIf kortnr <= 26 Then
            färg = "Spader"
        ElseIf kortnr <= 39 Then
            färg = "Ruter"
        Else : färg = "Hjärter"
        End If
        valören = kortnr Mod 13

        ' Tilldela valörerna
        Select Case valören
            Case 0
                valör = "Kung"
            Case 1
                valör = "Ess"
            Case 2 To 10
                valör = valören
            Case 11
                valör = "Knekt"
            Case 12
                valör = "Dam"
        End Select

    End Sub


End Class
