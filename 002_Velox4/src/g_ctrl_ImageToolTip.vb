''' <summary>
''' Shows a picture popup beside a caller-supplied control rectangle, sized to the image and to the
''' screen space left on that control's roomier side. Tooltip_Show stores each request in
''' MuImageInfo. On the first request it also runs Tooltip_Init, which detaches the control from its
''' parent. It then either calls Tooltip_Show_B at once or starts tmr, whose Tick calls it later.
''' Tooltip_Show_B reads only MuImageInfo to place, size and fill the window. Tooltip_Hide clears
''' the stored name, so the same image can be shown again, and HandleDestroyed reattaches the window
''' to the saved parent handle.
''' </summary>
Public Class g_ctrl_ImageToolTip

    Public Structure ImageInfo_Type
        Public Location As Point
        Public CtrlSize As Size
        Public Image_Name As String
        Public Image_IdGamme As Integer
        Public Caption As String
        Public UseTimer As Boolean
    End Structure

    ''' <summary>
    ''' Holds the current request. An empty Image_Name means nothing is shown, and a name equal to
    ''' the incoming one makes Tooltip_Show return at once.
    ''' </summary>
    Private MuImageInfo As ImageInfo_Type

    ''' <summary>
    ''' Stays True until Tooltip_Init has run once.
    ''' </summary>
    Dim MbDoControlInit As Boolean = True
    ''' <summary>
    ''' Parent handle saved by Tooltip_Init; it stays zero until then, so HandleDestroyed skips
    ''' reparenting.
    ''' </summary>
    Dim MlhWndWindParent As Integer

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
    End Sub


    Private Sub Tooltip_Show_B()

        Dim mvStr_ImageName As String = ""
        Dim mvFSng_Asp_H_W As Single
        Dim mvB_ScreenMngt_HMirror, mvB_ScreenMngt_VMirror, mvB_Image_IsFound As Boolean
        Dim mvRec_AreaIni, mvRec_PicrtureBox As Rectangle
        Dim CurrentImageSize As Size

        'Mise en place de la fenetre last ou first
        If (My.Computer.Screen.WorkingArea.Right - (MuImageInfo.Location.X + MuImageInfo.CtrlSize.Width)) > (MuImageInfo.Location.X - My.Computer.Screen.WorkingArea.Left) Then
            'Mise en place à droite du contrôle
            mvRec_AreaIni.X = MuImageInfo.Location.X + MuImageInfo.CtrlSize.Width + 5
            ' The right side is used when it has more room than the left. For example, with a
            ' working area of 0..1920 and a control at X=400 with width 100, 1420 > 400, so the
            ' area gets X=505 and width 1920-505-45=1370.
            mvRec_AreaIni.Width = My.Computer.Screen.WorkingArea.Right - mvRec_AreaIni.X - 45    '45 pour laisser apparaitre le thumbnail du msn
        Else
            'Mise en place à gauche du contrôle
            mvB_ScreenMngt_HMirror = True
            mvRec_AreaIni.X = 45                                                    '45 pour laisser apparaitre le thumbnail du msn
            ' On the left side the area runs from X=45 to 10 px before the control's left edge;
            ' HMirror later right-aligns the picture so it sits next to the control.
            mvRec_AreaIni.Width = MuImageInfo.Location.X - mvRec_AreaIni.X - 10
        End If

        ' A tie goes to the downward layout, where the area starts at the control's top. Otherwise
        ' the area ends 10 px above the control's bottom, and VMirror bottom-aligns the picture.
        If (My.Computer.Screen.WorkingArea.Bottom - MuImageInfo.Location.Y) >= (MuImageInfo.Location.Y + MuImageInfo.CtrlSize.Height - My.Computer.Screen.WorkingArea.Y) Then
            'Mise en place en haut du contrôle
            mvRec_AreaIni.Y = MuImageInfo.Location.Y
            mvRec_AreaIni.Height = My.Computer.Screen.WorkingArea.Bottom - mvRec_AreaIni.Y - 45    '45 pour laisser apparaitre le thumbnail du msn
        Else
            'Mise en place en bas du contrôle
            mvB_ScreenMngt_VMirror = True
            mvRec_AreaIni.Y = 45                                                    '45 pour laisser apparaitre le thumbnail du msn
            mvRec_AreaIni.Height = MuImageInfo.Location.Y + MuImageInfo.CtrlSize.Height - 10 - mvRec_AreaIni.Y
        End If

        ' The window stays hidden while it is rebuilt and is shown again only at the end, and only
        ' when Image_Name is not empty.
        Me.Visible = False

        ' The old image is detached before it is disposed, so the picture box never points at a
        ' disposed image.
        Dim oldImage As Image = pic.BackgroundImage
        pic.BackgroundImage = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
        lbl.Visible = False
        lblFileNotFound.Visible = False

        'Deduce size from image ratio
        If MuImageInfo.Image_IdGamme = -1 Then
            'Image is a filename
            mvStr_ImageName = MuImageInfo.Image_Name
            If My.Computer.FileSystem.FileExists(mvStr_ImageName) Then
                ' The Bitmap is opened only to read its size and is then disposed, so the file is
                ' not left locked.
                Dim bmp As New Bitmap(mvStr_ImageName)
                mvB_Image_IsFound = True
                CurrentImageSize = bmp.Size
                bmp.Dispose()

                ' Each dimension is capped at a third of the working area, keeping the
                ' height/width ratio. For example, 3000x2000 on 1920x1040 first becomes 640x427,
                ' then about 520x347 because 427 exceeds 346.7.
                mvFSng_Asp_H_W = CurrentImageSize.Height / CurrentImageSize.Width
                If CurrentImageSize.Width > My.Computer.Screen.WorkingArea.Width / 3 Then
                    CurrentImageSize.Width = My.Computer.Screen.WorkingArea.Width / 3
                    CurrentImageSize.Height = mvFSng_Asp_H_W * CurrentImageSize.Width
                End If
                If CurrentImageSize.Height > My.Computer.Screen.WorkingArea.Height / 3 Then
                    CurrentImageSize.Height = My.Computer.Screen.WorkingArea.Height / 3
                    CurrentImageSize.Width = CurrentImageSize.Height / mvFSng_Asp_H_W
                End If
            Else
                'Default size for "File not found" icon
                CurrentImageSize.Height = My.Computer.Screen.WorkingArea.Width / 5
                ' A square whose side is a fifth of the working-area width, e.g. 384 for a width
                ' of 1920.
                CurrentImageSize.Width = CurrentImageSize.Height
            End If

            'Deduce size from screen area left
            If CurrentImageSize.Width <= mvRec_AreaIni.Width And CurrentImageSize.Height <= mvRec_AreaIni.Height Then
                ' The image fits the free area as it is, so it keeps its size.
                mvRec_PicrtureBox.Width = CurrentImageSize.Width
                mvRec_PicrtureBox.Height = CurrentImageSize.Height
            Else
                ' The ratio is recomputed from the capped size, and the picture is scaled to fill
                ' whichever limit of the area is tighter.
                mvFSng_Asp_H_W = CurrentImageSize.Height / CurrentImageSize.Width

                If CurrentImageSize.Width <= mvRec_AreaIni.Width Then
                    ' Only the height overflows here, so the picture fills the area height and its
                    ' width comes from the ratio.
                    mvRec_PicrtureBox.Width = mvRec_AreaIni.Height / mvFSng_Asp_H_W
                    mvRec_PicrtureBox.Height = mvRec_AreaIni.Height
                Else
                    If CurrentImageSize.Height <= mvRec_AreaIni.Height Then
                        mvRec_PicrtureBox.Height = mvFSng_Asp_H_W * mvRec_AreaIni.Width
                        mvRec_PicrtureBox.Width = mvRec_AreaIni.Width
                    Else
                        ' Both dimensions overflow, so the code fills the width if the resulting
                        ' height still fits and otherwise fills the height. For example, a
                        ' 1000x1000 image in an 800x500 area becomes 500x500.
                        If mvFSng_Asp_H_W * mvRec_AreaIni.Width <= mvRec_AreaIni.Height Then
                            mvRec_PicrtureBox.Width = mvRec_AreaIni.Width
                            mvRec_PicrtureBox.Height = mvFSng_Asp_H_W * mvRec_AreaIni.Width
                        Else
                            mvRec_PicrtureBox.Width = mvRec_AreaIni.Height / mvFSng_Asp_H_W
                            mvRec_PicrtureBox.Height = mvRec_AreaIni.Height
                        End If
                    End If
                End If
            End If

            'Set location
            If mvB_ScreenMngt_HMirror Then
                ' When mirrored, the picture is aligned to the far edge of the area, which is the
                ' edge next to the control.
                mvRec_PicrtureBox.X = mvRec_AreaIni.X + mvRec_AreaIni.Width - mvRec_PicrtureBox.Width
            Else
                mvRec_PicrtureBox.X = mvRec_AreaIni.X
            End If
            If mvB_ScreenMngt_VMirror Then
                mvRec_PicrtureBox.Y = mvRec_AreaIni.Y + mvRec_AreaIni.Height - mvRec_PicrtureBox.Height
            Else
                mvRec_PicrtureBox.Y = mvRec_AreaIni.Y
            End If
        Else
            'Set default size
            mvRec_PicrtureBox.Width = mvRec_AreaIni.Width / 2
            mvRec_PicrtureBox.Height = mvRec_AreaIni.Height / 2
            ' For an IdGamme request, the box becomes a square with half the smaller area side,
            ' e.g. an area of 1370x1000 gives 500x500.
            If mvRec_PicrtureBox.Width > mvRec_PicrtureBox.Height Then
                mvRec_PicrtureBox.Width = mvRec_PicrtureBox.Height
            Else
                mvRec_PicrtureBox.Height = mvRec_PicrtureBox.Width
            End If

            'Set location
            If mvB_ScreenMngt_HMirror Then
                mvRec_PicrtureBox.X = mvRec_AreaIni.X + mvRec_AreaIni.Width - mvRec_PicrtureBox.Width
            Else
                mvRec_PicrtureBox.X = mvRec_AreaIni.X
            End If
            If mvB_ScreenMngt_VMirror Then
                mvRec_PicrtureBox.Y = mvRec_AreaIni.Y + mvRec_AreaIni.Height - mvRec_PicrtureBox.Height
            Else
                mvRec_PicrtureBox.Y = mvRec_AreaIni.Y
            End If
        End If

        ' The non-client size (Width minus ClientSize.Width, and the same for height) is added so
        ' the client area matches the computed picture rectangle exactly.
        SetBounds(mvRec_PicrtureBox.X, mvRec_PicrtureBox.Y, mvRec_PicrtureBox.Width + Width - ClientSize.Width, mvRec_PicrtureBox.Height + Height - ClientSize.Height)

        If MuImageInfo.Caption <> "" Then
            lbl.Text = MuImageInfo.Caption
            lbl.Visible = True
            ' The window grows by the label height, so the picture area keeps the size computed
            ' above.
            Me.Height = Me.Height + lbl.Height      'Resize caption, to keep image aspect ration.
        End If

        If MuImageInfo.Image_IdGamme = -1 Then
            If mvB_Image_IsFound Then
                pic.BackgroundImageLayout = ImageLayout.Stretch
                ' The image is decoded from an in-memory copy of the file bytes, so the file is
                ' not held open while it is displayed.
                pic.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(mvStr_ImageName)))
            Else
                ' The translated not-found text is followed by the missing path.
                lblFileNotFound.Text = d_TraduitTexte("Fichier non trouve") & vbCrLf & vbCrLf & mvStr_ImageName
                lblFileNotFound.Visible = True
                lblFileNotFound.BringToFront()
            End If
        Else
            ' No background image is set for this case; the old one was already cleared above.
            pic.BackgroundImageLayout = ImageLayout.None
        End If

        If MuImageInfo.Image_Name <> "" Then
            Me.BringToFront()
            ' Tooltip_Hide undoes this topmost flag when the window is visible.
            API_SetWindowTopMost(Me.Handle.ToInt32)
            Me.Visible = True
        End If

    End Sub

    Public Sub Tooltip_Show(ByVal Loc As Point, ByVal CtrlSize As Size, ByVal Image_IdGamme As Integer, ByVal Image_Name As String, ByVal Caption As String, ByVal UseTimer As Boolean)

        ' A repeat of the same name is ignored even if its location or caption changed.
        If MuImageInfo.Image_Name = Image_Name Then Exit Sub

        MuImageInfo.Image_Name = Image_Name
        MuImageInfo.Image_IdGamme = Image_IdGamme
        MuImageInfo.Location = Loc
        MuImageInfo.CtrlSize = CtrlSize
        MuImageInfo.Caption = Caption
        MuImageInfo.UseTimer = UseTimer

        ' Initialisation waits for the first show because it needs Parent to be set.
        If MbDoControlInit Then
            Call Tooltip_Init()
        End If

        If MuImageInfo.Image_Name = "" Then
            Visible = False
            tmr.Stop()
        Else
            If MuImageInfo.UseTimer Then
                Visible = False
                ' The window stays hidden until tmr ticks.
                tmr.Start()
            Else
                tmr.Stop()
                Call Tooltip_Show_B()
            End If
        End If

    End Sub

    Public Sub Tooltip_Hide()

        ' Clearing the name lets the next Tooltip_Show with the same name go through.
        MuImageInfo.Image_Name = ""

        tmr.Stop()

        If Visible Then
            API_SetWindowNoTopMost(Handle.ToInt32)
            Visible = False
        End If

    End Sub

    Private Sub Tooltip_Init()

        Dim mvLng_ExStyle As Integer
        Dim mvLng_ClientFlags As Integer
        Dim mvVersionFlag As Boolean

        Select Case Environment.OSVersion.Version.Major
            Case Is < 5
                'Verif de la version ultérieure à 5.01 (Win XP)
            Case 5
                ' The styles are applied only for version 5.1 and later; major versions below 5
                ' and version 5.0 leave the flag False.
                mvVersionFlag = (Environment.OSVersion.Version.Minor > 0)
            Case Is > 5
                mvVersionFlag = True
        End Select
        If mvVersionFlag Then

            'Anchor effect....
            mvLng_ExStyle = GetWindowLong(Handle.ToInt32, -20)
            ' Sets one more bit in the window's extended style at index -20 and keeps the other
            ' bits as they were read.
            mvLng_ExStyle = mvLng_ExStyle Or 128L
            SetWindowLong(Handle.ToInt32, -20, mvLng_ExStyle)

            'Shadowing effect....(Win XP and later)
            mvLng_ClientFlags = GetClassLong(Handle.ToInt32, -26)
            ' This changes the class style, which is shared by every window of the same class, not
            ' only this one.
            mvLng_ClientFlags = mvLng_ClientFlags Or &H20000
            SetClassLong(Handle.ToInt32, -26, mvLng_ClientFlags)

        End If

        lblFileNotFound.Visible = False

        MlhWndWindParent = Parent.Handle.ToInt32
        ' The parent handle is saved first, then SetParent with 0 detaches the control from its
        ' parent so it can be placed anywhere on the screen.
        SetParent(Handle.ToInt32, 0)

        MbDoControlInit = False

    End Sub

    Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr.Tick
        ' The timer is stopped first, so each start shows the image only once.
        tmr.Stop()
        Call Tooltip_Show_B()
    End Sub

    Private Sub g_ctrl_ImageToolTip_HandleDestroyed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleDestroyed

        If MlhWndWindParent <> 0 Then
            ' Puts the window back under its original parent before the handle goes away.
            SetParent(Handle.ToInt32, MlhWndWindParent)
        End If

    End Sub

    Shadows Sub Hide()

        ' This hides the base Hide; outside that flag it does nothing at all, so the control stays
        ' visible.
        If GbVisualBasic Then
            Stop
            MsgBox("Do not use this method : instead use .Tooltip_Hide")
        End If

    End Sub

    Private Sub pic_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic.Resize
        ' Keeps the not-found label exactly over the picture box.
        lblFileNotFound.Bounds = pic.Bounds
    End Sub
End Class
