' Restores a saved filter set into the server-filter controls on the form. The slot to load is
' picked by the last character of filters_set and read from filters_array. Positions 2 to 19 of
' the stored string each hold a one-character flag, which is copied into a text control and, for
' recognised letters, into a matching picture box. Text and numeric values are cut out from
' between paired begin and end markers. Nothing is written back, so the stored string's layout
' must match exactly what this handler reads.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each repeated read rebuilds the same slot string, so the handler always works on one entry.
    ''' Only the final character of filters_set.Text is used as the index, which limits it to slots
    ''' 0 to 9. CInt throws if that character is not a digit.
    ''' </summary>
    Private Sub filters_load_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles filters_load.Click
        ' An entry of exactly one character is treated as an empty slot, and all controls keep
        ' their current values. Any other length goes on to be parsed. The first character is
        ' never read by this handler.
        If Not Len(filters_array(CInt(Strings.Right(filters_set.Text, 1)))) = 1 Then
            ' Mid is 1-based, so position 2 is the first flag. If the entry is shorter, Mid
            ' returns an empty string and the text box is cleared.
            qf_bf2_ranked.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 2, 1)
            ' Each flag is matched case-sensitively against "e", "t" and "c", which select
            ' shared_images entries 2, 3 and 4. Any other character leaves the picture box showing
            ' whatever image it already had, because nothing resets it.
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 2, 1) = "e" Then p_ra.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 2, 1) = "t" Then p_ra.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 2, 1) = "c" Then p_ra.Image = shared_images.Images(4)
            ' Positions 3 to 16 repeat the same pattern, each with its own text control and
            ' picture box. Reordering these blocks changes which stored character feeds which
            ' control.
            qf_bf2_autorec.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 3, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 3, 1) = "e" Then p_br.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 3, 1) = "t" Then p_br.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 3, 1) = "c" Then p_br.Image = shared_images.Images(4)
            qf_bf2_voip.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 4, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 4, 1) = "e" Then p_bc.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 4, 1) = "t" Then p_bc.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 4, 1) = "c" Then p_bc.Image = shared_images.Images(4)
            qf_bf2_anticheat.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 5, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 5, 1) = "e" Then p_pb.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 5, 1) = "t" Then p_pb.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 5, 1) = "c" Then p_pb.Image = shared_images.Images(4)
            qf_bf2_globalunlocks.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 6, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 6, 1) = "e" Then p_gu.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 6, 1) = "t" Then p_gu.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 6, 1) = "c" Then p_gu.Image = shared_images.Images(4)
            qf_bf2_pure.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 7, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 7, 1) = "e" Then p_pu.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 7, 1) = "t" Then p_pu.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 7, 1) = "c" Then p_pu.Image = shared_images.Images(4)
            qf_bf2_password.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 8, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 8, 1) = "e" Then p_pw.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 8, 1) = "t" Then p_pw.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 8, 1) = "c" Then p_pw.Image = shared_images.Images(4)
            ' Position 9 drives qf_empty and p_ne. The letter-to-image mapping is the same as for
            ' the earlier positions.
            qf_empty.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 9, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 9, 1) = "e" Then p_ne.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 9, 1) = "t" Then p_ne.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 9, 1) = "c" Then p_ne.Image = shared_images.Images(4)
            qf_autobalance.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 10, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 10, 1) = "e" Then p_ab.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 10, 1) = "t" Then p_ab.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 10, 1) = "c" Then p_ab.Image = shared_images.Images(4)
            qf_friendlyfire.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 11, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 11, 1) = "e" Then p_ff.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 11, 1) = "t" Then p_ff.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 11, 1) = "c" Then p_ff.Image = shared_images.Images(4)
            qf_favs.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 12, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 12, 1) = "e" Then p_favs.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 12, 1) = "t" Then p_favs.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 12, 1) = "c" Then p_favs.Image = shared_images.Images(4)
            ' Positions 13 to 15 hold flags for the player, max-player and free-spot filters.
            ' Their numeric limits are stored separately in the marker sections read further down.
            o_players.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 13, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 13, 1) = "e" Then p_pl.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 13, 1) = "t" Then p_pl.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 13, 1) = "c" Then p_pl.Image = shared_images.Images(4)
            o_maxplayers.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 14, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 14, 1) = "e" Then p_mp.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 14, 1) = "t" Then p_mp.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 14, 1) = "c" Then p_mp.Image = shared_images.Images(4)
            o_freespots.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 15, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 15, 1) = "e" Then p_fs.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 15, 1) = "t" Then p_fs.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 15, 1) = "c" Then p_fs.Image = shared_images.Images(4)
            ' Position 16 feeds fs_t and p_st. This is the last flag that uses the three-image
            ' shared_images set.
            fs_t.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 16, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 16, 1) = "e" Then p_st.Image = shared_images.Images(2)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 16, 1) = "t" Then p_st.Image = shared_images.Images(3)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 16, 1) = "c" Then p_st.Image = shared_images.Images(4)
            ' Positions 17 to 19 use a two-state scheme: "t" maps to small_imagelist entry 0 and
            ' "c" to entry 1. An "e" here only sets the text, and the picture keeps its previous
            ' image.
            st.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 17, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 17, 1) = "t" Then s_p.Image = small_imagelist.Images(0)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 17, 1) = "c" Then s_p.Image = small_imagelist.Images(1)
            mt.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 18, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 18, 1) = "t" Then m_p.Image = small_imagelist.Images(0)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 18, 1) = "c" Then m_p.Image = small_imagelist.Images(1)
            lt.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 19, 1)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 19, 1) = "t" Then l_p.Image = small_imagelist.Images(0)
            If Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), 19, 1) = "c" Then l_p.Image = small_imagelist.Images(1)
            ' The marker tag is six characters long, so the value starts six past the tag's
            ' position. Its length is the end position minus the start position minus six. For
            ' example, "beg_sf" at 20 and "end_sf" at 29 yield Mid(entry, 26, 3). A missing end
            ' marker makes InStr return 0, which gives a negative length, and Mid then throws.
            server_filter.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_sf") + 6, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_sf") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_sf") - 6)
            ' The tag is five characters here, so the offset is 5. InStr returns the first match,
            ' and "beg_mp" and "end_mp" also contain "beg_m" and "end_m". The stored string must
            ' therefore place the maps section before the max-players section for this read to
            ' land on the right text.
            f_maps.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_m") + 5, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_m") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_m") - 5)
            ' This uses the same five-character offset as the maps section. "beg_np" does not
            ' contain "beg_p", so the two sections can appear in either order.
            fs_p.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_p") + 5, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_p") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_p") - 5)
            ' The player-count text is converted with CInt before being assigned to the control's
            ' Value. Non-numeric text between the markers throws here, before the matching text
            ' box is updated.
            t_players.Value = CInt(Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_np") + 6, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_np") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_np") - 6))
            ' The same substring is shown as text, so the number and its label come from one
            ' stored value. For example, "beg_np12end_np" with the tag at 30 gives Mid(entry, 36,
            ' 2), which is "12".
            n_players.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_np") + 6, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_np") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_np") - 6)
            ' The max-players value is read between "beg_mp" and "end_mp" with the six-character
            ' offset. It converts the same way as the player count.
            t_maxplayers.Value = CInt(Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_mp") + 6, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_mp") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_mp") - 6))
            n_maxplayers.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_mp") + 6, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_mp") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_mp") - 6)
            ' The free-spots value follows the same pattern as the two numeric sections above it.
            ' It is the last section read, so any failure in an earlier step leaves it unchanged.
            t_freespots.Value = CInt(Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_fs") + 6, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_fs") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_fs") - 6))
            ' The text box mirrors the free-spots value set just above, so the two always show the
            ' same number after a successful load.
            n_freespots.Text = Mid(filters_array(CInt(Strings.Right(filters_set.Text, 1))), InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_fs") + 6, InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "end_fs") - InStr(filters_array(CInt(Strings.Right(filters_set.Text, 1))), "beg_fs") - 6)
        End If
    End Sub

End Class
