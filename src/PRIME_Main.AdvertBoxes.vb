Partial Public Class PRIME_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the product adverts in Panel5: picture boxes 0 to ProdPicBoxTotal, in the normal size
    ''' (ProdPicBox) and the netbook size (ProdPicBoxN), of which FormDisplayNetbookSize puts one set
    ''' in the panel, and the ProdShowBoxTotal slots that DisplayProductAd rotates them through.
    ''' </summary>
    Private Sub InitialProdAdvertise()
        ' Index 0 is Nothing because box 0 gets no handlers. The three arrays run 0 to 15, so a
        ' ProdPicBoxTotal above 15 would throw when handlers are attached.
        Dim Clicks() As EventHandler = {Nothing, AddressOf ProdPicBox1_Click, AddressOf ProdPicBox2_Click, AddressOf ProdPicBox3_Click, AddressOf ProdPicBox4_Click, AddressOf ProdPicBox5_Click, AddressOf ProdPicBox6_Click, AddressOf ProdPicBox7_Click, AddressOf ProdPicBox8_Click, AddressOf ProdPicBox9_Click, AddressOf ProdPicBox10_Click, AddressOf ProdPicBox11_Click, AddressOf ProdPicBox12_Click, AddressOf ProdPicBox13_Click, AddressOf ProdPicBox14_Click, AddressOf ProdPicBox15_Click}
        Dim Enters() As EventHandler = {Nothing, AddressOf ProdPicBox1_MouseEnter, AddressOf ProdPicBox2_MouseEnter, AddressOf ProdPicBox3_MouseEnter, AddressOf ProdPicBox4_MouseEnter, AddressOf ProdPicBox5_MouseEnter, AddressOf ProdPicBox6_MouseEnter, AddressOf ProdPicBox7_MouseEnter, AddressOf ProdPicBox8_MouseEnter, AddressOf ProdPicBox9_MouseEnter, AddressOf ProdPicBox10_MouseEnter, AddressOf ProdPicBox11_MouseEnter, AddressOf ProdPicBox12_MouseEnter, AddressOf ProdPicBox13_MouseEnter, AddressOf ProdPicBox14_MouseEnter, AddressOf ProdPicBox15_MouseEnter}
        Dim Leaves() As EventHandler = {Nothing, AddressOf ProdPicBox1_MouseLeave, AddressOf ProdPicBox2_MouseLeave, AddressOf ProdPicBox3_MouseLeave, AddressOf ProdPicBox4_MouseLeave, AddressOf ProdPicBox5_MouseLeave, AddressOf ProdPicBox6_MouseLeave, AddressOf ProdPicBox7_MouseLeave, AddressOf ProdPicBox8_MouseLeave, AddressOf ProdPicBox9_MouseLeave, AddressOf ProdPicBox10_MouseLeave, AddressOf ProdPicBox11_MouseLeave, AddressOf ProdPicBox12_MouseLeave, AddressOf ProdPicBox13_MouseLeave, AddressOf ProdPicBox14_MouseLeave, AddressOf ProdPicBox15_MouseLeave}

        For I As Integer = 0 To ProdPicBoxTotal
            ProdPicBox(I) = New PictureBox With {.Size = New Size(200, 120)}
            ProdPicBoxN(I) = New PictureBox With {.Size = New Size(150, 90)}
            ' Both sizes share the image and the same handlers, and each handler sets both boxes,
            ' so the hover image matches whichever set is on screen.
            For Each Box As PictureBox In {ProdPicBox(I), ProdPicBoxN(I)}
                ' Set 2 is the resting image, the one that mouse leave restores.
                Box.Image = ProdImage2AllDynamic(I)
                Box.SizeMode = PictureBoxSizeMode.Zoom
                Box.Visible = False
                ' Box 0 stays plain. DisplayProductAd hides box 0 while K is still 0, during the
                ' first fill.
                If I > 0 Then
                    Box.Cursor = Cursors.Hand
                    AddHandler Box.Click, Clicks(I)
                    AddHandler Box.MouseEnter, Enters(I)
                    AddHandler Box.MouseLeave, Leaves(I)
                End If
            Next
            ' Only one set becomes a child of Panel5. DisplayProductAd moves and shows both sets,
            ' but the unparented set never appears.
            Panel5.Controls.Add(If(FormDisplayNetbookSize, ProdPicBoxN(I), ProdPicBox(I)))
        Next

        ' Two columns of slots, top to bottom.
        For I As Integer = 1 To ProdShowBoxTotal
            ' Each step is the box size plus a gap: 215 = 200 + 15 and 135 = 120 + 15. For
            ' example, slot 4 gives Left 10 + 1 * 215 = 225 and Top 10 + 1 * 135 = 145.
            ProdPicBoxPos(I).Left = 10 + ((I - 1) Mod 2) * 215
            ProdPicBoxPos(I).Top = 10 + ((I - 1) \ 2) * 135
            ' The netbook steps are 165 = 150 + 15 and 100 = 90 + 10.
            ProdPicBoxPosN(I).Left = 10 + ((I - 1) Mod 2) * 165
            ProdPicBoxPosN(I).Top = 10 + ((I - 1) \ 2) * 100
        Next

        ' tmrAd_Tick reads an interval of 2 as its first tick, fills every slot and then sets the
        ' real interval. Any other starting value would skip that initial fill.
        tmrAd.Interval = 2
        tmrAd.Start()
    End Sub

End Class
