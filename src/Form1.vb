' Prints a fixed credit-card sales slip on one named printer. The print button builds a
' PrintDocument aimed at that printer, checks that the printer is usable, and calls Print. Print
' then raises PrintPage once. That handler draws every line of the slip from a running vertical
' position, which grows by the current font's line height and by larger gaps between sections. The
' close button closes the form.
Option Strict On

Imports System.Drawing.Printing

Namespace Program05
Public Class Form1

    Private Const PRINTER_NAME As String = "EPSON TM-U590 Slip"
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on the page handler follows whichever instance the
    ''' click handler last assigned here.
    ''' </summary>
    Private WithEvents pdPrint As PrintDocument

    ''' <summary>アプリケーションのメイン エントリ ポイントです。</summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(Form1)

    End Sub

    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' A new PrintDocument is created on each click, so no settings carry over from an earlier
    ''' print.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' インスタンス生成
        pdPrint = New PrintDocument()

        ' プリンタ名を指定する
        pdPrint.PrinterSettings.PrinterName = PRINTER_NAME

        ' プリンタが利用可能ならば、印刷を行う
        If pdPrint.PrinterSettings.IsValid Then
            ' ドキュメント名を指定（"印刷キュー"で表示する名前）
            pdPrint.DocumentName = "Testing"

            ' 印刷開始
            pdPrint.Print()

        Else
            ' プリンタを利用できない場合、メッセージを表示
            MessageBox.Show("プリンタを利用できません。", "Program05", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub pdPrint_Print(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pdPrint.PrintPage
        Dim font As Font
        Dim cntLine As Integer              ' 改行する間隔
        Dim cntX As Integer = 20            ' 横開始位置
        Dim cntY As Integer = 12            ' 縦開始位置

        ' 標準フォント生成及び改行間隔の計算
        font = New Font("ＭＳ ゴシック", 9)
        ' The line height is measured against the printer's Graphics and rounded, so every later
        ' step is a whole number in that device's page units.
        cntLine = CInt(font.GetHeight(e.Graphics))

        ' 標準フォント文字列描画
        e.Graphics.DrawString("クレジットカード売上伝票", font, Brushes.Black, cntX, cntY)

        ' This leaves a larger gap between sections. For example, with a line height of 12 and
        ' cntY at 12, the result is CInt(12 + 21.6), which is 34.
        cntY = CInt(cntY + cntLine * 1.8)
        e.Graphics.DrawString("サンプル商事株式会社", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("お買い上げありがとうございます。", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("またのご来店をお待ちしております。", font, Brushes.Black, cntX, cntY)

        cntY = CInt(cntY + cntLine * 1.8)
        e.Graphics.DrawString("お取扱日  2007.10.23    伝票 No.000001", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("時間            15:00     係員  ABCDEF", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("                          レジ番号  0001", font, Brushes.Black, cntX, cntY)

        cntY = CInt(cntY + cntLine * 1.5)
        e.Graphics.DrawString("取引明細            数量          金額", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("カーディガン          1          12,000", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("革靴                  1          10,000", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("帽子                  1           5,000", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("旅行鞄                1          15,000", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("                    小計         42,000", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("                    消費税(5%)    2,100", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("                     ------------------", font, Brushes.Black, cntX, cntY)

        ' Each font is disposed before the variable is reassigned, so no font object is left
        ' undisposed.
        font.Dispose()
        font = New Font("ＭＳ ゴシック", 17)
        ' The line height is measured again because the 17-point font is taller, and the next
        ' advance must clear it.
        cntLine = CInt(font.GetHeight(e.Graphics))
        cntY += cntLine
        ' The total is shifted 30 units to the right and drawn 18 units above the advanced
        ' position.
        e.Graphics.DrawString("    合計  44,100", font, Brushes.Black, cntX + 30, cntY - 18)

        font.Dispose()
        font = New Font("ＭＳ ゴシック", 9)
        ' The 9-point line height is restored so the card lines keep the same spacing as the top
        ' of the slip.
        cntLine = CInt(font.GetHeight(e.Graphics))
        cntY += cntLine * 4
        e.Graphics.DrawString("カード発行会社       SAMPLE-CARD", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("会員番号             XXXXXXXXXXXX", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("有効期限             12/05", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("処理番号             9999-999999", font, Brushes.Black, cntX, cntY)

        cntY += cntLine
        e.Graphics.DrawString("承認番号             99", font, Brushes.Black, cntX, cntY)

        cntY = CInt(cntY + cntLine * 4.1)
        e.Graphics.DrawString("ご署名", font, Brushes.Black, cntX, cntY)
        font.Dispose()

        ' A False value ends the job after this single page.
        e.HasMorePages = False

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub

End Class
End Namespace
