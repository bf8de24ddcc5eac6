' Handles the main form's menu commands: it exits the application, opens the homepage or manual
' address through Process.Start, and resets every filter control to a default state. The reset
' handler sets each quick filter label's text to "e" and shows image 2 of shared_images in its
' matching picture box. It sets the size toggles to "t" with image 0 of small_imagelist. It also
' clears the text filters, sets the map filter to "All", and moves the three sliders back to 30,
' 32 and 0, updating their number labels to match.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Menu"

    Private Sub quit_application_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quit_application.Click
        Application.Exit()
    End Sub

    Private Sub visit_homepage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles visit_homepage.Click
        Process.Start("www.serverlist.example")
    End Sub

#End Region

#Region "Clear Filters"

    Private Sub clear_filter_selections_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clear_filter_selections.Click

        ' Each label is paired with the picture box on the next line, so resetting one half of a
        ' pair without the other leaves the text and icon showing different states.
        qf_bf2_ranked.Text = "e"
        p_ra.Image = shared_images.Images(2)
        qf_bf2_autorec.Text = "e"
        p_br.Image = shared_images.Images(2)
        qf_bf2_voip.Text = "e"
        p_bc.Image = shared_images.Images(2)
        qf_bf2_anticheat.Text = "e"
        p_pb.Image = shared_images.Images(2)
        qf_bf2_globalunlocks.Text = "e"
        p_gu.Image = shared_images.Images(2)
        qf_bf2_pure.Text = "e"
        p_pu.Image = shared_images.Images(2)
        qf_bf2_password.Text = "e"
        p_pw.Image = shared_images.Images(2)
        qf_empty.Text = "e"
        p_ne.Image = shared_images.Images(2)
        qf_autobalance.Text = "e"
        p_ab.Image = shared_images.Images(2)
        qf_friendlyfire.Text = "e"
        p_ff.Image = shared_images.Images(2)
        qf_favs.Text = "e"
        p_favs.Image = shared_images.Images(2)

        ' The player-count filters use the same "e" and image 2 pairing.
        o_players.Text = "e"
        p_pl.Image = shared_images.Images(2)
        o_maxplayers.Text = "e"
        p_mp.Image = shared_images.Images(2)
        o_freespots.Text = "e"
        p_fs.Image = shared_images.Images(2)

        fs_t.Text = "e"
        p_st.Image = shared_images.Images(2)

        ' The size toggles use a different value, "t", and a different image list, small_imagelist
        ' at index 0.
        st.Text = "t"
        s_p.Image = small_imagelist.Images(0)
        mt.Text = "t"
        m_p.Image = small_imagelist.Images(0)
        lt.Text = "t"
        l_p.Image = small_imagelist.Images(0)

        server_filter.Text = ""

        f_maps.Text = "All"

        fs_p.Text = ""

        ' The number labels are set here by hand rather than from the track bars, so a changed
        ' default must be written twice, for example 30 and "30".
        t_players.Value = 30
        n_players.Text = "30"
        t_maxplayers.Value = 32
        n_maxplayers.Text = "32"
        t_freespots.Value = 0
        n_freespots.Text = "0"

    End Sub

#End Region

#Region "Read Manual"

    Private Sub read_manual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles read_manual.Click
        Process.Start("www.serverlist.example/manual.htm")
    End Sub

#End Region

End Class
