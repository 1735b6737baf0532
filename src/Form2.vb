''' <summary>
''' An about box: loading fills the rich text box with credit and usage notices, and clicks hand
''' links to the system shell, either a link the box found in that text or a fixed donation address
''' behind the image.
''' </summary>
Public Class Form2
    Private Sub form2Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Doubled vbNewLine leaves a blank line between paragraphs, and the mailto and http
        ' addresses become clickable only through the box's URL detection.
        RichTextBox1.Text = "Music Bridge v2.0.1 by Alex Sample" & vbNewLine & _
            "Copyright 2007" & vbNewLine & vbNewLine & _
            "All other images and product names are the copyright and/or trademark of the respective owners." & vbNewLine & vbNewLine & _
            "Please use with caution, I cannot be held responsible for any data loss caused by the use of this software." & vbNewLine & vbNewLine & _
            "This software is freeware, free to use and free to distribute." & vbNewLine & vbNewLine & _
            "If you find this software useful please consider making a donation using the PayPal button below." & vbNewLine & vbNewLine & _
            "This software is not officially supported but please contact mailto:support@musicbridge.example or http://musicbridge.example if you have any questions or comments."
    End Sub

    ''' <summary>
    ''' The link text goes to the shell unchanged, so its scheme picks the handler, for example a
    ''' mailto link opens the mail client.
    ''' </summary>
    Private Sub Link_Clicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        'When any link is clicked within the text field it opens in the default web browser
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub

    Private Sub PayPalImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayPalImage.Click
        ' The query values are already percent-encoded, so the string is passed as is.
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=donate%40musicbridge%2eexample&item_name=MusicBridge&no_shipping=0&no_note=1&tax=0&currency_code=USD&lc=US&bn=PP%2dDonationsBF&charset=UTF%2d8")
    End Sub
End Class
