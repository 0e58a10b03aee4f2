Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel


Module basOBRILIN

    '*********************************************************************************
    '*** BEGIN SECTION ******* USER MODIFIABLE SETTINGS *****************************
    '*********************************************************************************
    Public APP_NAME As String = "Generate Word List"
    Public APP_TAG As String = "generate-word-list"
    Public APP_SHORT_DESC As String = "Generate custom word lists of any size, including many options."
    Public IS_TRIAL_VERSION As Boolean = True        'add "[Demo]" to the title and display the "ORDER NOW" button

    '*********************************************************************************
    '*** VERSION HISTORY **************************************************************
    '*********************************************************************************
    'VERSION DATE/TIME	        NOTES
    '0.81d   Nov 06, 2013	    New bg
    '0.81c   Oct 31, 2013	    Added functions for Orange buttons
    '0.81b	 Oct 17, 2013	    Added OpenWebPage function
    '0.81	 Dec 06, 2011 10:23 PM	- first version


    '*********************************************************************************
    '*** BEGIN SECTION DECLARE VARS
    '*********************************************************************************
    Private imgBorder As Bitmap


    '| ======================================================================================
    '|  NAME:
    '|      INIT_OBRILIN
    '|  DESCRIPTION:
    '|      obrilin app initialization
    '| ======================================================================================
    Public Sub INIT_OBRILIN()
        ' A failing statement is skipped and the next one runs, so a layout error still lets the
        ' title be set.
        On Error Resume Next

        Setup_Panel1()

        If IS_TRIAL_VERSION Then
            Main.ORDERBUTTON.Visible = True
            Main.Text = APP_NAME & " [Demo]"
        Else
            Main.ORDERBUTTON.Visible = False
            Main.Text = APP_NAME
        End If

    End Sub

    '| ======================================================================================
    '|  NAME:
    '|      Setup_Panel1
    '|  DESCRIPTION:
    '|      Arrange stuff at the bottom of the form
    '| ======================================================================================
    Public Sub Setup_Panel1()

        Dim INT_BUFFER_X As Integer = 10
        Main.Panel1.Width = Main.ClientRectangle.Width - INT_BUFFER_X * 2
        Main.Panel1.Left = INT_BUFFER_X
        ' With client height 400 and panel height 40, Top is 400 - 40 - 10 = 350, leaving 10 px
        ' below.
        Main.Panel1.Top = Main.ClientRectangle.Height - Main.Panel1.ClientRectangle.Height - INT_BUFFER_X

        Main.lblCopyright.Text = "Copyright " & Now.Year & " © Example Software"
        Main.lblCopyright.Left = INT_BUFFER_X
        ' Right-aligns the label using Panel1's new width, so this must run after the width is
        ' set.
        Main.lblURL.Left = Main.Panel1.ClientRectangle.Width - Main.lblURL.ClientRectangle.Width - INT_BUFFER_X

        ' CInt rounds halves to even: a 40-high panel and a 13-high label give 20 - 6.5 = 13.5,
        ' which becomes 14.
        Main.lblCopyright.Top = CInt((Main.Panel1.ClientRectangle.Height / 2) - (Main.lblCopyright.ClientRectangle.Height / 2))
        Main.lblURL.Top = CInt((Main.Panel1.ClientRectangle.Height / 2) - (Main.lblURL.ClientRectangle.Height / 2))

        Main.lblTITLE.Top = 7
        ' Reads lblTITLE.Bottom, so the title's Top must be set first; the description starts 2 px
        ' above the title's bottom.
        Main.lblShortDesc.Top = Main.lblTITLE.Bottom - 2

        Main.lblTITLE.Text = APP_NAME
        Main.lblShortDesc.Text = APP_SHORT_DESC

        Main.ICO.Left = INT_BUFFER_X
        Main.ICO.Top = 3

        ' Depends on ICO.Right, so the icon must be placed first.
        Main.lblTITLE.Left = Main.ICO.Right + 7
        Main.lblShortDesc.Left = Main.lblTITLE.Left + 1

        ' Centres the button on lblLine's height: with 50 and 24 this gives 25 - 12 = 13.
        Main.ORDERBUTTON.Top = CInt((Main.lblLine.ClientRectangle.Height / 2) - (Main.ORDERBUTTON.ClientRectangle.Height / 2))
        ' ORDERBUTTON.Top doubles as the right margin, so the gaps above and to the right match;
        ' this must follow the line above.
        Main.ORDERBUTTON.Left = Main.ClientRectangle.Width - Main.ORDERBUTTON.ClientRectangle.Width - Main.ORDERBUTTON.Top


    End Sub


    '| ======================================================================================
    '|  NAME:
    '|      ORDER_NOW
    '|  DESCRIPTION:
    '|      open shopping cart URL
    '|  PARAMETERS & DESCRIPTIONS:
    '|      Standard VB event parameters
    '| ======================================================================================
    Public Sub ORDER_NOW(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OPEN_ORDERING_URL()
    End Sub

    '| ======================================================================================
    '|  NAME:
    '|      OPEN_ORDERING_URL
    '|  DESCRIPTION:
    '|      open shopping cart URL
    '| ======================================================================================
    Public Sub OPEN_ORDERING_URL()
        ' Any error raised by OpenURL is discarded here.
        On Error Resume Next

        ' The same APP_TAG is appended on both paths.
        If IS_TRIAL_VERSION Then
            OpenURL("http://www.shop-sample.example/order/" & APP_TAG)
        Else
            OpenURL("http://www.shop-sample.example/products/" & APP_TAG)
        End If

    End Sub

    '| ======================================================================================
    '|  NAME:
    '|      OpenURL
    '|  DESCRIPTION:
    '|      open a URL in the web browser (through xdg-open on Unix)
    '|  PARAMETERS & DESCRIPTIONS:
    '|      url: the address to open
    '| ======================================================================================
    Public Sub OpenURL(ByVal url As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", url)
        Else
            Process.Start(url)
        End If
    End Sub

End Module
