''' <summary>
''' Computes share-trade figures from text boxes when buttons are clicked: net profit or loss on a
''' buy-then-sell, the net amount of a single buy or sell, and a previous price adjusted by a stock
''' percentage. Each button handler first clears its output box, then exits leaving it blank if any
''' input it needs is empty, and otherwise writes its result; the handlers share nothing but the
''' form's controls.
''' </summary>
Public Class StockCalculator

    Private Sub StockCalculator_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Cmdgoin_Click()
        Dim cmaunt, cmrate, cmcomm As Double
        Dim nam5 As Double

    End Sub

    Private Sub Cmdgo_Click()
        Dim view, srate, bval, varsell, nampv, namv, varbuy, comm, array1, array2, array3 As Double
        nampv = view * (varsell - (varsell) * (comm / 100)) - view * ((varbuy) * (comm / 100) + (varbuy))

    End Sub

    Private Sub Form_Load()

    End Sub

    Private Sub Label7_Click()

    End Sub

    Private Sub lcmd_Click()
        Dim mainbval, maincomm As Double
        Dim mainSrate, cardno, npval, nval, vatrate, lamount As Double
        Dim calvat1, calvat2 As Double
        lamount = mainbval * 100 / (100 + maincomm)

    End Sub

    Private Sub btnnpl_Click(sender As System.Object, e As System.EventArgs) Handles btnnpl.Click
        npl.Clear()
        If vol2.Text = "" Then
            Exit Sub
        ElseIf srt.Text = "" Then
            Exit Sub
        ElseIf brt.Text = "" Then
            Exit Sub
        ElseIf comm2.Text = "" Then
            Exit Sub
        End If

        ' Commission is read per thousand and charged on both legs, e.g. volume 100, sell 12, buy
        ' 10, commission 5 gives 1200 - 6 - (1000 + 5) = 189.
        npl.Text = Val(vol2.Text) * Val(srt.Text) - Val(vol2.Text) * Val(srt.Text) * (Val(comm2.Text) / 1000) - (Val(vol2.Text) * Val(brt.Text) + Val(vol2.Text) * Val(brt.Text) * (Val(comm2.Text) / 1000))
    
    End Sub

    Private Sub btnbs_Click(sender As System.Object, e As System.EventArgs) Handles btnbs.Click
        netam.Clear()
        If vol1.Text = "" Then
            Exit Sub
        ElseIf Rate.Text = "" Then
            Exit Sub
        ElseIf comm1.Text = "" Then
            Exit Sub
        End If
        ' If neither option is checked, the output stays blank.
        If optbuy.Checked = True Then
            netam.Text = Val(vol1.Text) * Val(Rate.Text) + Val(vol1.Text) * Val(Rate.Text) * (Val(comm1.Text) / 1000)
        End If
        If optsell.Checked = True Then
            netam.Text = Val(vol1.Text) * Val(Rate.Text) - Val(vol1.Text) * Val(Rate.Text) * (Val(comm1.Text) / 1000)
        End If

    End Sub

    Private Sub cmdadjprice_Click(sender As System.Object, e As System.EventArgs) Handles cmdadjprice.Click
        adjprice.Clear()
        If prevprice.Text = "" Then
            Exit Sub
        ElseIf stock.Text = "" Then
            Exit Sub
        End If
        ' A previous price of 110 with stock 10 gives 110 * 100 / 110 = 100.
        adjprice.Text = prevprice.Text * 100 / (100 + stock.Text)
    End Sub
End Class
