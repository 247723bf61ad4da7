' Fills the filter settings form when it loads. The header bars and labels take the shared
' KihonSelectColor. Five two-column list views are built from the module arrays Kamei, Tokki,
' Jiyuu, Genmen and KanjyaJyotai, one row per non-empty entry. Only after every list is filled
' does the form call FormInit and FilterListCreate, check rdiGetMasterCode, and call
' FilterControlSet.
Option Strict Off
Option Explicit On

Partial Public Class Form_SettingFilter
    Inherits System.Windows.Forms.Form

    Private Sub Form_SettingFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlColorBar.BackColor = KihonSelectColor
        lblColorStr.BackColor = KihonSelectColor
        lblTargetNenGetu.BackColor = KihonSelectColor
        pnlColorBar2.BackColor = KihonSelectColor

        Dim ii As Integer

        With lsvKaSelectKa
            ' ListView.Clear removes columns as well as items, so both unlabeled columns are added
            ' again on every load: a narrow key column and a wider one that repeats the key with
            ' the name.
            .Clear()
            .Sorting = SortOrder.None
            .Columns.Add("", 20, HorizontalAlignment.Left)
            .Columns.Add("", 148, HorizontalAlignment.Left)
        End With


        '診療科        
        For ii = 0 To UBound(Kamei)
            ' Empty entries are skipped but the key still comes from the array index, not the row
            ' position; with entries 0, 1 and 3 filled, the third row is built from index 3.
            If Kamei(ii) <> "" Then
                Dim li As New ListViewItem(ZeroStr(ii, 2, 0))
                With lsvKaSelectKa
                    .Items.Add(li)
                    li.SubItems.Add(ZeroStr(ii, 2, 0) & "：" & Kamei(ii))
                End With
            End If
        Next ii

        With lsvTokki
            .Clear()
            .Sorting = SortOrder.None
            .Columns.Add("", 20, HorizontalAlignment.Left)
            .Columns.Add("", 80, HorizontalAlignment.Left)
        End With
        '特記事項
        For ii = 0 To UBound(Tokki)
            If Tokki(ii) <> "" Then
                Dim li As New ListViewItem(ZeroStr(ii, 2, 0))
                With lsvTokki
                    .Items.Add(li)
                    li.SubItems.Add(ZeroStr(ii, 2, 0) & "：" & Tokki(ii))
                End With
            End If
        Next ii

        With lsvJiyuu
            .Clear()
            .Sorting = SortOrder.None
            .Columns.Add("", 20, HorizontalAlignment.Left)
            .Columns.Add("", 80, HorizontalAlignment.Left)
        End With
        For ii = 0 To UBound(Jiyuu)
            If Jiyuu(ii) <> "" Then
                ' Under Option Strict Off the bare Integer index becomes the item text, without
                ' the ZeroStr call the other lists use.
                Dim li As New ListViewItem(ii)
                With lsvJiyuu
                    .Items.Add(li)
                    li.SubItems.Add(ii & "：" & Jiyuu(ii))
                End With
            End If
        Next ii

        With lsvGenmen
            .Clear()
            .Sorting = SortOrder.None
            .Columns.Add("", 20, HorizontalAlignment.Left)
            .Columns.Add("", 80, HorizontalAlignment.Left)
        End With
        '減面理由
        For ii = 0 To UBound(Genmen)
            If Genmen(ii) <> "" Then
                Dim li As New ListViewItem(ii)
                With lsvGenmen
                    .Items.Add(li)
                    li.SubItems.Add(ii & "：" & Genmen(ii))
                End With
            End If
        Next ii


        With lsvKanjyaStatus
            .Clear()
            .Sorting = SortOrder.None
            .Columns.Add("", 20, HorizontalAlignment.Left)
            .Columns.Add("", 80, HorizontalAlignment.Left)
        End With
        '患者状態
        For ii = 0 To UBound(KanjyaJyotai)
            If KanjyaJyotai(ii) <> "" Then
                Dim li As New ListViewItem(ZeroStr(ii, 3, 0))
                With lsvKanjyaStatus
                    .Items.Add(li)
                    li.SubItems.Add(ZeroStr(ii, 3, 0) & "：" & KanjyaJyotai(ii))
                End With
            End If
        Next ii

        FormInit()
        FilterListCreate()

        ' The radio button is checked after FormInit and FilterListCreate and before
        ' FilterControlSet runs.
        rdiGetMasterCode.Checked = True
        FilterControlSet()

    End Sub

End Class
