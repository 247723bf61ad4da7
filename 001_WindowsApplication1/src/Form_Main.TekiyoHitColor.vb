' Marks a search hit in the newest lsvTekiyo row: when a string search is active and record RecNo
' is flagged as a hit, column 5's text takes Str_SearchColor, and a row whose first cell already
' has TekiyoBackChangeColor keeps that shading across columns 0–6.
Partial Public Class Form_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RecNo only indexes SearchStrHitFlag; the row recolored is always the last item in lsvTekiyo.
    ''' </summary>
    Private Sub TekiyoHitColor(ByVal RecNo As Integer)


        If SearchStrFlag = True Then  '2019.10.04
            If SearchStrHitFlag(RecNo) = True Then




                ' Only subitem 0's background decides whether the row counts as shaded; the row
                ' needs at least seven subitems.
                If lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(0).BackColor = TekiyoBackChangeColor Then


                    ' Once item style is off, each subitem shows its own colors, so the shading is
                    ' set on all seven columns.
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).UseItemStyleForSubItems = False
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(5).ForeColor = Str_SearchColor
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(0).BackColor = TekiyoBackChangeColor
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(1).BackColor = TekiyoBackChangeColor
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(2).BackColor = TekiyoBackChangeColor
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(3).BackColor = TekiyoBackChangeColor
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(4).BackColor = TekiyoBackChangeColor
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(5).BackColor = TekiyoBackChangeColor
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(6).BackColor = TekiyoBackChangeColor


                Else

                    ' An unshaded row gets only the hit text color.
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).UseItemStyleForSubItems = False
                    lsvTekiyo.Items.Item(lsvTekiyo.Items.Count - 1).SubItems(5).ForeColor = Str_SearchColor
                End If



            End If

        End If

    End Sub

End Class
