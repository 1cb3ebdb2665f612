' Renders a dive report into a PdfWriter, where lower Y values sit further down the page.
' LoadReportTable draws a five-column table from UC_Dive(nome).t and passes the Y where it stopped
' to DrawComments. DrawComments then passes its own Y to DrawBailouts. LoadReportSummary adds
' pages of charts and legends taken from UC_Data. Every routine shares bsk and moves to a new page
' by incrementing it. DrawFooters must run last, because it stamps pages 1 to bsk and sets
' PageCount from bsk.
Imports System.Security.Cryptography
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Mail
Imports TalneVik.STR_NULL
Imports System.Data.OleDb
Imports System.Math
Imports TalneVik.frmDisclaimer
Imports TalneVik.ModbusFlex
Imports TalneVik.CommonSub
Imports System.Windows.Forms.DataVisualization

Partial Public Class Frm1_Main

  Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' bsk is the current PDF page. Every routine draws onto page bsk and increments it for a new
    ''' page. Pages count from 1, and DrawFooters takes the final value as the total page count.
    ''' </summary>
    Private bsk As Integer

  Private Sub LoadReportTable(ByVal writer As PdfWriter, ByVal nome As Byte)

    ' Width of the first column: the widest first-column cell, measured in the font Stringhe(190)
    ' at size 7. The other four columns sit at fixed offsets from it.
    Dim colWidth As Integer = 0
    Dim txt As String
    ' The first data row starts at Y 470, below the headers at 485 and the section title at 500.
    Dim rowY As Integer = 470
    Dim textX As Integer = 70

    With writer
      .ShowingText(bsk, 50, 500, bsv, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

      Try
        For i = 0 To UC_Dive(nome).t.RowCount - 1
          Try
            ' A cell whose value cannot be read is measured as Stringhe(46), the same text the
            ' drawing loop prints for it.
            txt = UC_Dive(nome).t.Rows(i).Cells(0).Value.ToString
          Catch ex As Exception
            txt = Stringhe(46)
          End Try
          Using g As System.Drawing.Graphics = Me.CreateGraphics(), fnt As Font = New Font(Stringhe(190), 7, FontStyle.Regular)
            Dim textSize As SizeF = g.MeasureString(txt, fnt)
            If textSize.Width > colWidth Then colWidth = CInt(textSize.Width)
          End Using
        Next

      Catch ex As Exception
        ' If any step of the measuring fails, the layout falls back to a first column 100 units
        ' wide.
        colWidth = 100
      End Try

      Try
        txt = UC_Dive(nome).t.Columns(0).HeaderText
        ' GetFontHCenter's result is the left X for each header within its span. The spans are 70
        ' to colWidth+70, and then 60-unit spans that start at colWidth+100, +180, +260 and +340.
        ' Headers are drawn only once, on the first table page.
        textX = GetFontHCenter(txt, 70, colWidth + 70, 7, True)
        .ShowingText(bsk, textX, 485, txt, PdfWriter.pdfStandardFonts.Times_Bold, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        .LineHorizontal(bsk, colWidth + 70, 482, colWidth, Color.Black)
        txt = UC_Dive(nome).t.Columns(1).HeaderText
        textX = GetFontHCenter(txt, colWidth + 100, colWidth + 160, 7, True)
        .ShowingText(bsk, textX, 485, txt, PdfWriter.pdfStandardFonts.Times_Bold, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        .LineHorizontal(bsk, colWidth + 160, 482, 60, Color.Black)
        txt = UC_Dive(nome).t.Columns(2).HeaderText
        textX = GetFontHCenter(txt, colWidth + 180, colWidth + 240, 7, True)
        .ShowingText(bsk, textX, 485, txt, PdfWriter.pdfStandardFonts.Times_Bold, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        .LineHorizontal(bsk, colWidth + 240, 482, 60, Color.Black)
        txt = UC_Dive(nome).t.Columns(3).HeaderText
        textX = GetFontHCenter(txt, colWidth + 260, colWidth + 320, 7, True)
        .ShowingText(bsk, textX, 485, txt, PdfWriter.pdfStandardFonts.Times_Bold, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        .LineHorizontal(bsk, colWidth + 320, 482, 60, Color.Black)
        txt = UC_Dive(nome).t.Columns(4).HeaderText
        textX = GetFontHCenter(txt, colWidth + 340, colWidth + 400, 7, True)
        .ShowingText(bsk, textX, 485, txt, PdfWriter.pdfStandardFonts.Times_Bold, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        .LineHorizontal(bsk, colWidth + 400, 482, 60, Color.Black)

        For j = 0 To UC_Dive(nome).t.RowCount - 1
          Try
            txt = UC_Dive(nome).t.Rows(j).Cells(0).Value.ToString
          Catch ex As Exception
            txt = Stringhe(46)
          End Try

          textX = GetFontHCenter(txt, 70, 70 + colWidth, 7, False)
          .ShowingText(bsk, textX, rowY, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
          .LineHorizontal(bsk, colWidth + 70, rowY - 3, colWidth, Color.Black)

          Try
            txt = UC_Dive(nome).t.Rows(j).Cells(1).Value.ToString
          Catch ex As Exception
            txt = Stringhe(46)
          End Try

          textX = colWidth + 110
          .ShowingText(bsk, textX, rowY, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
          .LineHorizontal(bsk, textX + 50, rowY - 3, 60, Color.Black)

          Try
            txt = UC_Dive(nome).t.Rows(j).Cells(2).Value.ToString
          Catch ex As Exception
            txt = Stringhe(46)
          End Try

          textX = colWidth + 190
          .ShowingText(bsk, textX, rowY, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
          .LineHorizontal(bsk, textX + 50, rowY - 3, 60, Color.Black)

          Try
            txt = UC_Dive(nome).t.Rows(j).Cells(3).Value.ToString
          Catch ex As Exception
            txt = Stringhe(46)
          End Try

          textX = colWidth + 270
          .ShowingText(bsk, textX, rowY, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
          .LineHorizontal(bsk, textX + 50, rowY - 3, 60, Color.Black)

          Try
            txt = UC_Dive(nome).t.Rows(j).Cells(4).Value.ToString
          Catch ex As Exception
            txt = Stringhe(46)
          End Try

          textX = colWidth + 350
          .ShowingText(bsk, textX, rowY, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
          .LineHorizontal(bsk, textX + 50, rowY - 3, 60, Color.Black)

          ' Rows are 15 units apart. Once a row falls below 50, a new page starts at 725. From
          ' 470, rows print at 470, 455 and so on down to 50, which gives 29 rows on the first
          ' page. Each later page holds 46 rows, from 725 down to 50.
          rowY -= 15

          If rowY < 50 Then
            bsk += 1
            rowY = 725
          End If

        Next

      Catch ex As Exception

      End Try

      ' Runs even when the table loop fails part-way, starting from the last rowY that was
      ' reached.
      DrawComments(writer, nome, rowY)

    End With

  End Sub

  ''' <summary>
  ''' j is the Y where the previous content ended. Any page breaks taken here change bsk for all
  ''' later drawing.
  ''' </summary>
  Private Sub DrawComments(ByVal writer As PdfWriter, ByVal nome As Byte, ByVal j As Integer)

    Dim txt As String = Stringhe(46)
    Dim g As System.Drawing.Graphics = Me.CreateGraphics()
    Dim textSize As SizeF
    Dim charCount, startPos As Integer
    Dim lines() As String

    With writer

      ' If more than 90 units remain, the section continues 15 below. Otherwise it moves to the
      ' top of a new page, so a title is never left stranded near the bottom. For example, j 95
      ' puts the title at 80, while j 85 puts it at 725 on the next page.
      If j > 90 Then
        j -= 15
      Else
        j = 725
        bsk += 1
      End If

      .ShowingText(bsk, 50, j, bsw, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

      j -= 15

      Try
        ' If reading the comments fails, Stringhe(46) is used as the text.
        Global.A.B.b.d.a.Text = Global.A.B.b.d.comments
      Catch ex As Exception
        Global.A.B.b.d.a.Text = Stringhe(46)
      End Try

      ' The loop runs once per entry in Lines and takes the matching piece of the Text split on
      ' Stringhe(191). Each piece is measured with the form's Font against a wrap width of 620.
      For i = 0 To Global.A.B.b.d.a.Lines.Count - 1
        lines = Split(Global.A.B.b.d.a.Text, Stringhe(191))
        textSize = g.MeasureString(lines(i), Me.Font)
        If Math.Round(textSize.Width) > 620 Then
          ' The number of printed pieces is the width divided by 620, rounded up. For example, a
          ' width of 1500 gives 2.42, which rounds up to 3: two measured chunks plus the
          ' remainder.
          Dim partCount As Integer = CInt(Math.Ceiling(textSize.Width / 620 * 100 / 100))
          startPos = 0
          For k = 0 To partCount - 2
            textSize.Width = 0
            charCount = 0
            ' The prefix grows one character at a time until its measured width reaches 620, or
            ' until more than 200 characters have been tried. The first prefix that reaches the
            ' width is the chunk that gets drawn.
            While textSize.Width < 620
              txt = lines(i).Substring(startPos, charCount)
              textSize = g.MeasureString(txt, Me.Font)
              charCount += 1
              If charCount > 200 Then Exit While
            End While
            ' charCount ends one past the length of the drawn prefix, so subtracting 1 moves
            ' startPos exactly past the printed text.
            startPos += charCount - 1
            .ShowingText(bsk, 50, j, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
            j -= 15
            If j < 50 Then
              bsk += 1
              j = 725
            End If
          Next
          ' Whatever follows the last measured chunk is printed as the final part of the line.
          txt = lines(i).Remove(0, startPos)
          .ShowingText(bsk, 50, j, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
          j -= 15
          If j < 50 Then
            bsk += 1
            j = 725
          End If
        Else
          .ShowingText(bsk, 50, j, lines(i), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
          j -= 15
          If j < 50 Then
            bsk += 1
            j = 725
          End If
        End If
      Next

      ' The bailout section is drawn only when there is more than one bailout.
      If UC_Dive(nome).Bailouts.Count > 1 Then DrawBailouts(writer, nome, j)

    End With

    ' This Graphics object is released by hand, because it is not wrapped in a Using block.
    g.Dispose()

  End Sub

  Private Sub DrawBailouts(ByVal writer As PdfWriter, ByVal nome As Byte, ByVal j As Integer)

    With writer
      ' Uses the same spacing rule as DrawComments: a 15-unit gap if more than 90 units remain,
      ' otherwise a new page at 725.
      If j > 90 Then
        j -= 15
      Else
        j = 725
        bsk += 1
      End If

      .ShowingText(bsk, 50, j, Stringhe(36), PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

      j -= 15
      Dim txt As String
      For i = 0 To UC_Dive(nome).Bailouts.Count - 1
        txt = SharedSub.FormatTime(UC_Dive(nome).Bailouts(i).TimeStamp, False)
        ' Adding 1 to nome shows the dive as a 1-based number.
        txt &= Stringhe(147) & (nome + 1).ToString
        txt &= Stringhe(130)
        .ShowingText(bsk, 50, j, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        ' The bailout text is printed in a second column at X 300, followed by the pressure unit
        ' of the current team.
        txt = UC_Dive(nome).Bailouts(i).Text & Stringhe(14) & Me.UC_Report0.CurrentTeam.PressureUnit
        .ShowingText(bsk, 300, j, txt, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

        j -= 15
        If j < 50 Then
          bsk += 1
          j = 725
        End If
      Next

    End With

  End Sub

  Private Sub LoadReportSummary(ByVal writer As PdfWriter)

    Try
      With writer

        Try
          Dim imagePath As String
          Dim chartOffset As Integer = 0
          Dim firstChart As Boolean = True
          ' Each chart is produced by switching UC_Data to that page and repainting it, so the
          ' user's current page is saved here and restored afterwards.
          Dim savedPage As Integer = UC_Data.CurrentPage

          For i = 0 To UC_Data.PageQty - 1
            Dim hasData As Boolean = False
            For k = 0 To UC_Data.DataDevices.Count - 1
              ' A data page gets a chart only if at least one device is active on it.
              If UC_Data.DataDevices(k).ActiveOnPage(i) Then hasData = True
            Next
            If hasData Then
              ' The first chart always starts a new PDF page, so charts never share a page with
              ' the text sections.
              If firstChart Then
                bsk += 1
                firstChart = False
              End If
              ' Each chart takes 200 units, so the offsets run 0, 200 and 400. This puts three
              ' charts on a page before offset 600 forces a new page.
              If chartOffset >= 600 Then
                chartOffset = 0
                bsk += 1
              End If

              UC_Data.CurrentPage = i
              UC_Data.PaintActualPage()

              imagePath = UC_Data.DataChartUC.SaveChart(i + 1)
              .colImages.Add(Stringhe(176) & i.ToString, imagePath)
              ' The image is placed at 525 minus the offset with a height of 200. Its title goes
              ' at 725 minus the offset, above the image.
              .DrawImg(bsk, Stringhe(176) & i.ToString, 50, 525 - chartOffset, 400, 200)
              .ShowingText(bsk, 50, 725 - chartOffset, UC_Data.DataChartUC.f.Titles(0).Text, PdfWriter.pdfStandardFonts.Helvetica_Bold, 12, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)

              'disegno la legenda

              Try
                Dim legendOffset As Integer = 0
                For j = 0 To UC_Data.DataDevices.Count - 1
                  If UC_Data.DataDevices(j).ActiveOnPage(i) Then
                    Try
                      imagePath = System.IO.Path.Combine(Application.StartupPath, Stringhe(177))
                      ' The legend swatch is an image file chosen by the device's 1-based colour
                      ' index, drawn at 10 by 10 beside the device label.
                      imagePath &= (UC_Data.DataDevices(j).DeviceColor.c.SelectedIndex + 1).ToString & Stringhe(0)
                      .colImages.Add(i.ToString & j.ToString & Stringhe(187), imagePath)
                      .DrawImg(bsk, i.ToString & j.ToString & Stringhe(187), 440, 675 - chartOffset - legendOffset, 10, 10)
                      .ShowingText(bsk, 465, 675 - chartOffset - legendOffset, UC_Data.DataDevices(j).Type & Stringhe(1) & UC_Data.DataDevices(j).UcDataDevice.c.Text, PdfWriter.pdfStandardFonts.Helvetica, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
                    Catch ex As Exception
                    End Try
                    ' The legend advances by 15 for each active device, even when drawing that
                    ' entry failed.
                    legendOffset += 15
                  End If
                Next
              Catch ex As Exception
              End Try

              chartOffset += 200
            End If
          Next

          UC_Data.CurrentPage = savedPage
          UC_Data.PaintActualPage()

        Catch ex As Exception
        End Try

      End With

    Catch ex As Exception
    End Try

  End Sub

  Private Sub DrawFooters(ByVal writer As PdfWriter)

    With writer
      ' Pages are numbered from 1 to the final bsk. Each page gets the title bss, the current date
      ' and time, and a label built from Stringhe(59), the page number, Stringhe(15) and the total
      ' page count.
      For i = 1 To bsk
        .ShowingText(i, 260, 750, bss, PdfWriter.pdfStandardFonts.Times_Roman, 18, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        ' Date.Now is read separately for each call, so the stamps can differ if the clock moves
        ' on between pages.
        .ShowingText(i, 500, 760, SharedSub.FormatDate(Date.Now), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        .ShowingText(i, 500, 748, SharedSub.FormatTime(Date.Now, False), PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
        .ShowingText(i, 260, 35, Stringhe(59) & i.ToString & Stringhe(15) & bsk.ToString, PdfWriter.pdfStandardFonts.Times_Roman, 10, Color.Black, PdfWriter.pdfTextAlign.pdfAlignLeft)
      Next

      .PageCount = bsk

    End With

  End Sub

End Class
