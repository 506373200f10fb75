Imports System.Drawing.Printing

Public Class Form1

    'set up image
    Dim totlarg As Integer = 595
    Dim totalt As Integer = 842
    Dim myBMP As Bitmap = New Bitmap(totlarg, totalt)
    Dim myGraphics As Graphics = Graphics.FromImage(myBMP)

    'set up brushes
    Dim myPen As Pen
    Dim myBrush As SolidBrush
    Dim lastepx As Integer
    Dim lastepy As Integer
    Dim myfont As Font
    Dim fontBrush As Brush
    Dim lineBrush As Brush

    'set up pringing
    Dim WithEvents PD As New Drawing.Printing.PrintDocument

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        
        Randomize()
        ' Initialise the different pens and brushes
        myBrush = New SolidBrush(Color.White)
        fontBrush = New SolidBrush(Color.Black)
        lineBrush = New SolidBrush(Color.Green)
        myPen = New Pen(lineBrush, 1)
        myfont = New Font("Verdana", 30)
        
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Button1.Text holds the day counter, 1 to 28; it is converted to Integer here and
        ' advanced after drawing.
        Dim lun As Integer = Button1.Text

        ' pulisce la picture box, restaurando lo sfondo
        myGraphics.FillRectangle(myBrush, 0, 0, totlarg, totalt)
        myGraphics.DrawString(Button1.Text, myfont, fontBrush, 30, 30)

        Dim nc As Integer
        Dim npuntipiegati As Integer
        Dim larghinstanza As Integer
        Dim larghstanza As Integer
        Dim nx1 As Integer
        Dim contai As Integer = 5

        If lun >= 22 Then

            ' Strokes per day: day 22 gives 8, day 26 gives 40, day 27 gives 48-16=32 and day 28
            ' gives 56-32=24. nc is at least 8, so dividing by it never divides by zero. The loop
            ' runs nc+1 times.
            nc = (lun - 21) * 8        'numero colpi
            If lun >= 27 Then nc -= 16 * (lun - 26) 'correttivo negli ultimi giorni

            'setta partenza da mettà pag
            Dim party As Integer = Int(totalt / 2)

            'loop potenzialmente per ogni bimestre x disegnare su ogni colonna
            For i = 0 To nc

                'ad ogni ciclo cambio colore, colore degli schemi muta potenzialmente - lo setta in modo random
                lineBrush.Dispose()
                myPen.Dispose()
                lineBrush = New SolidBrush(Color.FromArgb(Int(155 * Rnd() + 100), Int(60 * Rnd()), Int(60 * Rnd())))
                myPen = New Pen(lineBrush, Int(4 * Rnd() + 1))

                ' Every stroke starts at top centre and ends at bottom centre.
                lastepx = Int(totlarg / 2)
                lastepy = 0

                For t = 20 To totalt - 20 Step 20

                    ' About half the rows add a vertex.
                    If Rnd() * 6 > 3 Then

                        npuntipiegati = party - t 'differenza
                        npuntipiegati = Math.Abs(npuntipiegati)  'valore assoluto
                        ' Rows near mid-page give a small count. With party 421 and nc 8, row 20
                        ' gives Int(401/8)+1 = 51.
                        npuntipiegati = Int(npuntipiegati / nc) + 1 'allora divido per nc! dunque devo prima fare la differenza,poi il val assoluto, poi dividere per nc e trovare la fine!

                        'quanto piegamento dovrebbe fare??
                        If npuntipiegati >= 5 Then
                            ' Below 5, contai keeps the value from the previous row, or 5 before the first.
                            contai = npuntipiegati
                        End If
                        larghinstanza = Int(totlarg / contai)
                        larghstanza = totlarg - larghinstanza
                        larghstanza = Int(larghstanza / 2)
                        ' nx1 falls in a centred band about totlarg/contai wide. contai 51 gives a
                        ' width of 11, so x runs from 292 to 302.
                        nx1 = Int(larghinstanza * Rnd() + larghstanza)
                        'dati che mi servono:
                        '            nc (numero colpetti prima di fare giro, varia in base agli anni)
                        '            contai (colpetti prima che cambi instanza - schema)(larghezza della stanza in cui si trova)
                        '            larghstanza e larghinstanza

                        myGraphics.DrawLine(myPen, lastepx, lastepy, nx1, t)

                        lastepx = nx1
                        lastepy = t
                    End If

                Next

                myGraphics.DrawLine(myPen, lastepx, lastepy, totlarg \ 2, totalt)

            Next

        End If

        Button1.Text += 1

        If Button1.Text > 28 Then Button1.Text = 1

        ' This must come before Print, because PrintPage draws PictureBox1.Image.
        PictureBox1.Image = myBMP

        PD.Print()

    End Sub

    Private Sub PD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
        e.Graphics.DrawImage(PictureBox1.Image, e.MarginBounds.Left, e.MarginBounds.Top)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Button1.PerformClick()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Interval is in milliseconds. Non-numeric text or a value under 1 ms raises an exception.
        Timer1.Interval = CDbl(TextBox1.Text) * 1000
        Timer1.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Timer1.Enabled = False
    End Sub
End Class
