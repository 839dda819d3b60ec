' Lets the user pick which accessories belong to a fan. On load, it lists the accessory rows for
' the fan's group and pre-checks those whose id matches a Tag the fan already holds. All and None
' set every item's check state, and Save rebuilds the fan's accessory list from the checked items.
' Load and Save both work through the fan passed to the constructor.
Imports Drabetec.Cheetah2
Imports Drabetec.Cheetah2.ObreNix
Imports DevExpress.XtraEditors.Controls

Public Class frmAccessories

    Public Sub UpdateLanguages()
        ProcessLanguage(Me)
    End Sub

    Public Sub New(ByVal Fan As ObreNixFan)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        p_selectedFan = Fan
    End Sub

    Public Property p_selectedFan() As ObreNixFan

    Private Sub frmAccessories_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.chkAncillaries.Items.Clear()
        Dim dtAcc As dsAccessories.tAccessoriesDataTable
        Dim CurrentItem As CheckedListBoxItem
        Using taAcc As New dsAccessoriesTableAdapters.tAccessoriesTableAdapter
            dtAcc = taAcc.GetDataByFanGroupId(p_selectedFan.FanGroupId)
        End Using
        Dim i As Integer
        Dim j As Integer
        For i = 0 To dtAcc.Rows.Count - 1
            ' Add returns the new item's index, which is used to fetch the item. The row itself is
            ' the item's value, so Save can read the id back.
            CurrentItem = Me.chkAncillaries.Items(Me.chkAncillaries.Items.Add(dtAcc(i), Lang(dtAcc(i).fLanguageString, dtAcc(i).fLanguageString)))
            ' Every existing accessory is compared with this row, so a match anywhere checks the
            ' item.
            For j = 0 To p_selectedFan.Accessories.Accessories.Count - 1
                If dtAcc(i).fAccessoryId = p_selectedFan.Accessories(j).Tag Then CurrentItem.CheckState = CheckState.Checked
            Next
        Next
        Me.UpdateLanguages()
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Dim i = 0
        For i = 0 To Me.chkAncillaries.ItemCount - 1
            Me.chkAncillaries.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        Dim i = 0
        For i = 0 To Me.chkAncillaries.ItemCount - 1
            Me.chkAncillaries.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub btnClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancel.ItemClick
        Me.Close()
    End Sub

    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        ' Clearing first drops any accessory that is now unchecked. With nothing checked, the fan
        ' ends with no accessories.
        p_selectedFan.Accessories.Accessories.Clear()
        Dim CurrentAcc As Accessory
        For Each CurrentItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In chkAncillaries.CheckedItems
            CurrentAcc = New Accessory
            With CType(CurrentItem.Value, dsAccessories.tAccessoriesRow)
                CurrentAcc.Tag = .fAccessoryId
            End With
            ' The stored description is the text shown in the list, as produced by Lang at load.
            CurrentAcc.Description = CurrentItem.Description
            p_selectedFan.Accessories.Accessories.Add(CurrentAcc)
        Next
        Me.Close()
    End Sub
End Class
