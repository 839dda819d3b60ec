''' <summary>
''' The accessories dialog of a technical sheet: the accessories of the fan's range, ticked and
''' saved to the fan.
''' </summary>
Public Class AccessoriesTests

    ''' <summary>
    ''' Opens the dialog from the sheet and returns the accessories it offered and those ticked as
    ''' it opened; Use then clicks in it.
    ''' </summary>
    Private Shared Function InDialog(ByVal Tech As frmTechnical, ByVal Use As Action(Of frmAccessories)) As (Offered As List(Of String), Ticked As List(Of String))
        Dim Offered As New List(Of String), Ticked As New List(Of String)
        Gui.AnswerNextDialog(Function(f)
                                 Dim Acc = TryCast(f, frmAccessories)
                                 If Acc Is Nothing Then Return False
                                 Offered.AddRange(Enumerable.Range(0, Acc.chkAncillaries.ItemCount).Select(Function(i) Acc.chkAncillaries.Items(i).Description))
                                 Ticked.AddRange(Acc.chkAncillaries.CheckedItems.Select(Function(i) i.Description))
                                 Use(Acc)
                                 Return True
                             End Function)
        Tech.btnAccessories.PerformClick()
        Return (Offered, Ticked)
    End Function

    <Fact>
    Public Sub Accessories_OfTheRangeAreTickedAndSavedToTheFan()
        Gui.Run(Sub()
                    Dim Tech = ProjectSteps.OpenTechnical("2", "500", "CPL-560")
                    Dim Fan = Tech.myFan
                    Dim Shown = InDialog(Tech, Sub(Acc)
                                                   Acc.btnAll.PerformClick()
                                                   Acc.btnSave.PerformClick()
                                               End Sub)
                    Dim Range = {"InletGuard", "AntiVibrationMounts", "FlexibleConnection", "BackdraftDamper"}.Select(Function(k) clsLanguageEngine.Lang("Accessories." & k, "")).ToList()
                    Assert.Equal(Range, Shown.Offered)
                    Assert.Empty(Shown.Ticked)
                    Assert.Equal({13, 14, 15, 16}, Fan.Accessories.Accessories.Select(Function(a) a.Tag))
                    Assert.Equal(Range, Fan.Accessories.Accessories.Select(Function(a) a.Description))

                    ' Saved ones come back ticked; None then Cancel changes nothing.
                    Shown = InDialog(Tech, Sub(Acc)
                                               Acc.btnNone.PerformClick()
                                               Acc.btnCancel.PerformClick()
                                           End Sub)
                    Assert.Equal(Range, Shown.Ticked)
                    Assert.Equal(4, Fan.Accessories.Accessories.Count)

                    ' Save keeps exactly the ticked ones.
                    InDialog(Tech, Sub(Acc)
                                       Acc.btnNone.PerformClick()
                                       Gui.AllControls(Acc.chkAncillaries).OfType(Of CheckedListBox).First().SetItemChecked(2, True)
                                       Acc.btnSave.PerformClick()
                                   End Sub)
                    Assert.Equal({15}, Fan.Accessories.Accessories.Select(Function(a) a.Tag))
                    Tech.Close()
                End Sub)
    End Sub

End Class
