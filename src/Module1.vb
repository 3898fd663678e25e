' Holds the program-wide state for loading image files into numbered frames and showing them ten
' at a time on Form1. The state is a set of parallel arrays indexed by frame number: path, name,
' date, quantity, size index, flags, thumbnail, rotation and pixel size. The nested class
' Example_RotateJPEG fills these arrays from the rows of Dialog5_A.ListView1, through main00 for
' orders or main_CDMAKE for the CD list. It reads EXIF date and orientation with shotdate and
' shotdate2 and builds thumbnails with main232, main2 or main2_makecd. It then shows each frame in
' one of Form1's ten panels through hyouji01 to hyouji10, choosing the panel by frame index mod 10
' relative to Dialog1.starts. The arrays must be loaded before any hyouji routine runs, because
' those routines only read them and apply the rotation that shotdate2 left pending.
Imports System.Drawing.Imaging

Imports System.Drawing
Imports System.Drawing.Drawing2D

Imports System.IO
Imports System.Text
''' <summary>
''' Members of a Module are reachable from every form without qualification, so everything below is
''' one shared state for all forms and dialogs.
''' </summary>
Module Module1
    Public UPLOGS As String
    Public DOWNLOGS As String
    Public ndpid As String
    Public ndpps As String
    Public ndboo As Boolean
    Public netspeed As Integer
    ''' <summary>
    ''' xx0 and yy0 are the left and top margins, and xx1 and yy1 the width and height, of the frame
    ''' rectangle that sizeframe computes inside a 165×127 panel area; m_label_make reads them to
    ''' place its inner label, so sizeframe must run first for the same frame.
    ''' </summary>
    Private xx0 As Integer
    Private yy0 As Integer
    Private xx1 As Integer
    Private yy1 As Integer
    Public gccount As Integer
    ''' <summary>
    ''' Default quantity for frames whose list row gives none; main00 reads it from
    ''' Dialog5_A.NumericUpDown1 when mode1 and mode10 are both 2, and the first time it is positive
    ''' main00 back-fills it into the earlier frames.
    ''' </summary>
    Public shokimaisu As Integer
    ''' <summary>
    ''' main00 ticks each frame's date flag when this is 1 or hizukekihon is set; main_CDMAKE sets
    ''' the flag for 1, clears it for 2 and keeps the previous frame's flag for any other value.
    ''' </summary>
    Public hizukeboo As Integer
    Public hiboo1 As Boolean
    ''' <summary>
    ''' Size index given to every frame when it is 0 or more; -1 makes main00 take the size from
    ''' column 7 of the list row instead, or 1 when the row does not supply one.
    ''' </summary>
    Public shokisize As Integer
    Public sougaku As Integer
    Public sougaku_ok As Boolean
    ''' <summary>
    ''' main00 and main_CDMAKE set this True when a load stops early (the user confirms cancel, or
    ''' main00 hits the frame cap), and False when the whole list has been processed.
    ''' </summary>
    Public tochukajo As Boolean
    Public watashi000 As Integer
    ''' <summary>
    ''' When True, main00 shows Form1 at once and docks a short Form7 progress window below it so
    ''' Form1 stays usable during the load; when False, Form7 is tall and centred and Form1 appears
    ''' only after the load.
    ''' </summary>
    Public d9ch3 As Boolean
    Public d9t5 As String
    Public d9t10 As String
    Public d9t11 As String
    Public d9t12 As String
    ''' <summary>
    ''' With mode1 = 1 and mode10 = 1, main00 opens Form25, Form26 and Form27 only while this is
    ''' False.
    ''' </summary>
    Public dpohswitch As Boolean
    Public logoindex1 As String
    ''' <summary>
    ''' Value 2 turns on main00's frame cap: after 999 counted frames a new frame's quantity is
    ''' forced to 0, and loading stops when Dialog1.kazu reaches 998.
    ''' </summary>
    Public qsssettei As Integer
    Public saiteikb As Integer
    Public saidaikb As Integer
    Public defsize As Integer
    Public licenskazu As Integer
    ''' <summary>
    ''' Scale factor that sizeframe leaves for the current frame: the smaller of two ratios between
    ''' frame box and displayed image, each reduced by 2%; it is reset to 1 at the start of every
    ''' sizeframe call.
    ''' </summary>
    Private kerare As Double
    Public kerareritsu As Double
    ''' <summary>
    ''' Reset to False at the start of main_CDMAKE and set True only when the user confirms the
    ''' cancel prompt there.
    ''' </summary>
    Public cancelmodori As Boolean
    Public boo10 As Boolean
    ''' <summary>
    ''' Number of images that main2_makecd could not read and replaced with the fixed error image;
    ''' main_CDMAKE resets it to 0.
    ''' </summary>
    Public rderr As Integer
    Public sizeA As Integer
    Public sizeB As Integer
    Public sizeC As Integer
    Public gaichusize As String
    Public menshitsuV As Boolean
    Public memo1V As Boolean
    ''' <summary>
    ''' main00 and the hyouji routines test mode1 = 1 And mode10 = 1 together: that combination
    ''' shows full dates and the date notice labels, while any other combination prefixes the dates
    ''' with fixed text and shows only the first six characters.
    ''' </summary>
    Public mode1 As Integer
    Public mode10 As Integer
    Public mode101 As Integer
    Public mode2 As Integer
    Public serverftp As String
    Public serverftp2 As String
    Public serverftp3 As String
    Public serverftp4 As String
    Public tempoID As String
    Public tempoPASS As String
    Public kokyakuID1 As String
    Public tenmei1 As String
    Public tentantou1 As String
    Public tendenwa1 As String
    ''' <summary>
    ''' When True, the hyouji routines leave each panel's background colour unchanged instead of
    ''' colouring it by quantity.
    ''' </summary>
    Public watari As Boolean
    ''' <summary>
    ''' Selects main00's thumbnail path: False tries the embedded EXIF thumbnail first through
    ''' main232, and True always scales the full image through main2.
    ''' </summary>
    Public d9ch4 As Boolean
    Public menuwatari As Integer
    Public cdusb As Integer
    ''' <summary>
    ''' Set by main00 to the name of the folder that contains the file in the first list row; the
    ''' file path is wrapped in a DirectoryInfo, so its Parent is that folder.
    ''' </summary>
    Public oboedir As String
    Public gaichu As Boolean
    ''' <summary>
    ''' Running quantity total that main00 shows in Form1.Label24 during the load.
    ''' </summary>
    Public subetemaisu As Integer
    ''' <summary>
    ''' Count of frames with a positive quantity; main00 increments it and compares it with the 999
    ''' cap but never resets it.
    ''' </summary>
    Public subetenokoma As Integer
    Public d5lv1_count As Integer
    Public hyoujich As Boolean
    Public flinkidpass As Boolean
    Public wwttaa As Integer
    Public d9tb18 As String
    ''' <summary>
    ''' main00 resets this to False at the start of a load; when True it ticks every frame's date
    ''' flag, and the hyouji routines copy it into whichever date notice label (Label101 to
    ''' Label110) is currently visible.
    ''' </summary>
    Public hizukekihon As Boolean
    Public mode2hiduke As Boolean
    Public modorubangou As Integer
    Public kobetsukakaku1 As String
    Public usernameA As String
    Public shouhizeiritsu As Double
    ''' <summary>
    ''' Value that a hyouji routine writes into the frame's imenshitsu and its second combo box when
    ''' Form1.ComEn is 1.
    ''' </summary>
    Public Menshumem As String
    Public Screen1 As System.Windows.Forms.Screen
    ''' <summary>
    ''' items holds the file path that is read for each frame, otems the same path or the marker
    ''' "error" after a failed read, and iname the bare file name; main00 uses slots 0 to 1999.
    ''' </summary>
    Public items(1999) As String
    Public otems(1999) As String
    Public iname(1999) As String
    ''' <summary>
    ''' 1 when the frame's pixel size may be read from items(i); 0 for PSD or RAW files, missing
    ''' files, error frames and sizes whose NsizeA row 3 entry is 0, which tateyoko2 then records as
    ''' 1×1.
    ''' </summary>
    Public iexten(1999) As Integer
    ''' <summary>
    ''' Date per frame as yyyy.MM.dd from EXIF, or the dash placeholder when there is none; in modes
    ''' other than mode1 = 1 / mode10 = 1 it carries a six-character text prefix.
    ''' </summary>
    Public idate(1999) As String
    ''' <summary>
    ''' Quantity per frame: -1 marks a frame whose load failed, 0 means none, and positive values
    ''' are added into subetemaisu.
    ''' </summary>
    Public imaisu(1999) As Integer
    ''' <summary>
    ''' Size index per frame; NsizeA and sizehiritsu are read at column isize + 1, while kkeik and
    ''' racio are read at isize directly.
    ''' </summary>
    Public isize(1999) As Integer
    Public imenshitsu(1999) As String
    Public ihizuke(1999) As Boolean
    ''' <summary>
    ''' Set by the hyouji routines: True when the frame's pixel count reaches kkeik(size) × 10,000.
    ''' </summary>
    Public ikaizoudo(1999) As Boolean
    ''' <summary>
    ''' Thumbnail per frame, shown directly in the panel picture boxes; roteimage1 rotates it in
    ''' place.
    ''' </summary>
    Public iviewimage(1999) As Image
    Public ibiko(1999) As String
    ''' <summary>
    ''' Quarter turns still to apply to the thumbnail; the hyouji routines apply them and clear the
    ''' value, while irote0 keeps the number for tateyoko2.
    ''' </summary>
    Public irote(1999) As Integer
    Public irote0(1999) As Integer
    ''' <summary>
    ''' True shows "T" in the frame's status label; every loader shown here sets it to False.
    ''' </summary>
    Public itolim(1999) As Boolean
    ''' <summary>
    ''' Rows 0, 1 and 2 hold width, height and pixel count per frame; the second dimension is the
    ''' frame index, so ReDim Preserve can grow the frame count.
    ''' </summary>
    Public igsize(5, 1999) As Integer
    ''' <summary>
    ''' File length in bytes per frame, filled only by main_CDMAKE.
    ''' </summary>
    Public ikb1(1999) As Double
    ''' <summary>
    ''' Pixel threshold per size index in units of 10,000 pixels; 0 disables the check, and the
    ''' status label then shows dashes.
    ''' </summary>
    Public kkeik(8) As Integer
    ''' <summary>
    ''' Ten panel objects, indexed by frame index mod 10; hyouji, hyouji_no and main00 switch their
    ''' Visible and Enabled properties by that index.
    ''' </summary>
    Public panels(19) As Object
    ''' <summary>
    ''' Target aspect ratio of the frame box per size index, used by sizeframe.
    ''' </summary>
    Public racio(8) As Double
    ''' <summary>
    ''' Two overlay labels for each of the ten panels: row 0 covers the frame rectangle and row 1
    ''' the whole panel with a tint; hyouji disposes them all before a page is redrawn.
    ''' </summary>
    Private m_label(1, 9) As Label
    Public Fsize(1999) As String
    Public FsizeN(1999) As String
    Public licenscoll(1, 3) As String
    ''' <summary>
    ''' Row 0 holds a length in millimetres per size index, which main10 converts to pixels at 300
    ''' dpi.
    ''' </summary>
    Public tateyoko(1, 8) As Integer
    Public sizek(8) As String
    Public tank4(12, 1999) As String
    ''' <summary>
    ''' Size table read from column 1 onward, column i + 1 belonging to size index i: row 0 is the
    ''' name selected in the size combo box, row 1 the default imenshitsu value, and a 0 in row 3
    ''' makes main00 set iexten to 0.
    ''' </summary>
    Public NsizeA(7, 0) As String
    Public NsizeAF(0) As String
    Public NsizeAFN(0) As String
    Public NsizeB(2, 0) As String
    Public NsizeC(2, 0) As String
    Public menshitsuname(1999) As String
    Public cdtank(5) As Integer
    Public kihon(1, 0) As Integer
    Public sizeA2(0) As Integer
    Public drivem(9, 1) As String
    Public cells1(11, 0) As String
    ''' <summary>
    ''' Expected long-side to short-side ratio per size, read at isize + 1 and compared with the
    ''' image's own ratio using a 0.25 tolerance.
    ''' </summary>
    Public sizehiritsu(1999) As Double

    Public Class Restart1
        ''' <summary>
        ''' Reallocates the per-frame arrays to 2000 empty slots; ReDim without Preserve discards
        ''' every loaded value, including the thumbnail references and the imenshitsu and ibiko
        ''' entries that main00 itself does not reset.
        ''' </summary>
        Public Shared Sub Restart2()
            ReDim items(1999)
            ReDim otems(1999)
            ReDim iname(1999)
            ReDim iexten(1999)
            ReDim idate(1999)
            ReDim imaisu(1999)
            ReDim isize(1999)
            ReDim imenshitsu(1999)
            ReDim ihizuke(1999)
            ReDim ikaizoudo(1999)
            ReDim iviewimage(1999)
            ReDim ibiko(1999)
            ReDim irote(1999)
            ReDim irote0(1999)
            ReDim itolim(1999)
            ReDim igsize(5, 1999)
            ReDim ikb1(1999)
        End Sub
    End Class
    ''' <summary>
    ''' Collects the image reading, thumbnailing and panel display routines as Shared members that
    ''' work directly on the module's arrays and on the default instances of Form1, Form7, Dialog1,
    ''' Dialog5_A and Dialog9.
    ''' </summary>
    Public Class Example_RotateJPEG
        ''' <summary>
        ''' Re-encodes the JPEG at loaddir into savedir, rotated by 270° through the JPEG encoder's
        ''' Transformation parameter; the two paths must differ, because a Bitmap built from a file
        ''' keeps that file open until it is disposed.
        ''' </summary>
        Public Shared Sub Main(loaddir As String, savedir As String)
            'ファイルを開く
            Dim inImg As New Bitmap(loaddir)
            Dim ie As System.Drawing.Imaging.ImageCodecInfo = _
            GetEncoderInfo("image/jpeg")
            Dim enc As System.Drawing.Imaging.Encoder = System.Drawing.Imaging.Encoder.Transformation
            Dim ep As EncoderParameter
            Dim eps As EncoderParameters = New EncoderParameters(1)
            ' EncoderParameter takes the transform as a Long, hence the CLng on the enum value.
            ep = New EncoderParameter(enc, CLng(EncoderValue.TransformRotate270))
            eps.Param(0) = ep
            '画像を保存する
            inImg.Save(savedir, ie, eps)
            inImg.Dispose()
        End Sub
        ''' <summary>
        ''' Linear search of the installed encoders for an exact MIME type match; it returns Nothing
        ''' when none matches.
        ''' </summary>
        Private Shared Function GetEncoderInfo(mimetype As String) As ImageCodecInfo 'エンコーダー検索
            Dim j As Integer
            Dim encoders As ImageCodecInfo()
            encoders = ImageCodecInfo.GetImageEncoders()
            For j = 0 To encoders.Length - 1
                If encoders(j).MimeType = mimetype Then
                    Return encoders(j)
                End If
            Next j
            Return Nothing
        End Function
        ''' <summary>
        ''' Draws orig scaled into a new w×h bitmap with the chosen interpolation and returns the
        ''' new bitmap; orig is left alone, so the caller disposes both images, and a zero or
        ''' negative w or h makes the Bitmap constructor throw.
        ''' </summary>
        Private Shared Function CreateThumnail2(orig As Image, w As Integer, h As Integer, itp As InterpolationMode) As Image
            Dim img As Image = New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(img)
                g.InterpolationMode = itp
                g.DrawImage(orig, 0, 0, w, h)
            End Using
            Return img
        End Function
        ''' <summary>
        ''' Abort callback that GetThumbnailImage requires; returning False means the thumbnail is
        ''' never aborted.
        ''' </summary>
        Public Shared Function dummy() As Boolean
            Return False
        End Function
        ''' <summary>
        ''' Sets iviewimage(j) for the file: when the EXIF thumbnail tag 0x501B is present its bytes
        ''' are decoded as the thumbnail at their stored size; otherwise the full image is scaled to
        ''' 164 pixels wide by main2.
        ''' </summary>
        Public Shared Sub main232(j As Integer, imagefile1 As String)
            Dim cv As New ImageConverter
            Using fs_1 As System.IO.FileStream = _
            System.IO.File.OpenRead(imagefile1)
                Dim img1_1 As System.Drawing.Image = _
                    System.Drawing.Image.FromStream(fs_1, False, False)
                ' IndexOf returns -1 when the thumbnail tag is absent, and the same index is then
                ' used to read PropertyItems.
                Dim ind_1 As Integer = Array.IndexOf(img1_1.PropertyIdList, &H501B)
                If ind_1 = -1 Then
                    main2(j, img1_1)
                Else
                    Dim bs As Byte() = img1_1.PropertyItems(ind_1).Value
                    ' ImageConverter turns the byte array into a new Image that does not depend on
                    ' fs_1, so it stays valid after the stream is closed.
                    iviewimage(j) = cv.ConvertFrom(bs)
                End If
                img1_1.Dispose()
            End Using
        End Sub
        ''' <summary>
        ''' Thumbnail through GetThumbnailImage at 164 pixels wide with the aspect ratio kept: a
        ''' 4000×3000 image gives mg 0.041 and a 164×123 result.
        ''' </summary>
        Public Shared Sub main231(j As Integer, imagefile1 As String)
            Dim srcstream As System.IO.Stream = System.IO.File.OpenRead(imagefile1)
            Dim src As Image = System.Drawing.Image.FromStream(srcstream, False, False)
            Dim mg As Double = 164 / src.Width
            iviewimage(j) = src.GetThumbnailImage(164, CInt(src.Height * mg), New Image.GetThumbnailImageAbort(AddressOf dummy), IntPtr.Zero)
            src.Dispose()
            srcstream.Close()
        End Sub
        ''' <summary>
        ''' Scales orig to 164 pixels wide with low-quality interpolation, keeping the ratio: a
        ''' 3000×4000 portrait gives 4000 × 164 / 3000 = 218.67, rounded to 219 high.
        ''' </summary>
        Public Shared Sub main2(j As Integer, orig As Image)
            Dim mg As Double = 164 / orig.Width
            iviewimage(j) = CreateThumnail2(orig, 164, CInt(orig.Height * mg), InterpolationMode.Low)
        End Sub
        ''' <summary>
        ''' Fits the image into a chousei×chousei box by its longer side: with chousei 200 a
        ''' 3000×2000 image gives mg 0.0667 and a 200×133 thumbnail. If opening, decoding or scaling
        ''' fails, it closes the stream, loads the fixed error image file instead, increments rderr,
        ''' marks otems(j) "error" and repeats the scaling on that image.
        ''' </summary>
        Public Shared Sub main2_makecd(j As Integer, imagefile1 As String, chousei As Integer)
            Dim hd As Image
            Dim hdstream As System.IO.Stream = Nothing
            On Error GoTo err
            hdstream = System.IO.File.OpenRead(imagefile1)
            hd = System.Drawing.Image.FromStream(hdstream, False, False)
retry:
            Dim mg As Double
            If hd.Width > hd.Height Then
                mg = chousei / hd.Width
            Else
                mg = chousei / hd.Height
            End If
            iviewimage(j) = CreateThumnail2(hd, CInt(hd.Width * mg), CInt(hd.Height * mg), InterpolationMode.Low)
            hd.Dispose()
            hdstream.Close()
            ' Normal path: jumps past the error block to label 1000, where error handling is
            ' switched off.
            GoTo 1000
err:
            If hdstream IsNot Nothing Then hdstream.Close()
            hdstream = System.IO.File.OpenRead("c:\flinkneo\errimage1.jpg")
            hd = System.Drawing.Image.FromStream(hdstream, False, False)
            rderr += 1
            otems(j) = "error"
            GoTo retry
1000:
            On Error GoTo 0
        End Sub
        ''' <summary>
        ''' Writes a JPEG copy of imagefile1 to imagefile2 for the size whose key "row0_row1" of
        ''' NsizeA equals sized. The short side becomes tateyoko(0, i) millimetres at 300 dpi and
        ''' the other side follows the ratio: 89 mm gives 1051 pixels, so a 3000×4000 portrait
        ''' becomes 1051×1401.
        ''' </summary>
        Public Shared Sub main10(i As Integer, imagefile1 As String, imagefile2 As String, sized As String)
            Dim origstream As System.IO.Stream = System.IO.File.OpenRead(imagefile1)
            Dim orig As Image = System.Drawing.Image.FromStream(origstream, False, False)
            Dim i1 As InterpolationMode = InterpolationMode.HighQualityBicubic
            Dim mg1 As Integer
            Dim mg2 As Integer
            Dim oW As Integer = orig.Width
            Dim oH As Integer = orig.Height
            For i = 0 To (sizeA - 1)
                ' NsizeA entries start at column 1, so size i in tateyoko pairs with column i + 1
                ' here.
                If (NsizeA(0, i + 1) + "_" + NsizeA(1, i + 1)) = sized Then
                    ' Portrait or square image: the width is the short side, and the height is
                    ' scaled by the same factor.
                    If oW <= oH Then
                        mg1 = (tateyoko(0, i) / 25.4) * 300
                        mg2 = (mg1 / oW) * oH
                        ' No enlargement: an image whose short side is already below the target is
                        ' written at its own size.
                        If oW < mg1 Then
                            mg1 = oW
                            mg2 = oH
                        End If
                    Else
                        ' Landscape image: the height is the short side.
                        mg2 = (tateyoko(0, i) / 25.4) * 300
                        mg1 = (mg2 / oH) * oW
                        If oH < mg2 Then
                            mg1 = oW
                            mg2 = oH
                        End If
                    End If
                End If
            Next
            ' The written file uses HighQualityBicubic, whereas the thumbnails use
            ' InterpolationMode.Low.
            Dim small As Image = CreateThumnail2(orig, mg1, mg2, i1)
            ' The source is disposed and its stream closed before the save, so the copy no longer
            ' depends on the input file.
            orig.Dispose()
            origstream.Close()
            'ファイルに保存する
            small.Save(imagefile2, System.Drawing.Imaging.ImageFormat.Jpeg)
            small.Dispose()
        End Sub
        ''' <summary>
        ''' Computes the frame rectangle for frame ii inside the 165×127 panel, using the image size
        ''' in igsize and the target ratio racio(isize). The image is first fitted to the panel
        ''' (scale hu1); ww×hu2 is then the largest box with the target ratio that fits inside the
        ''' displayed image, and ww2 or wh2 is the displayed image side it is compared with. The
        ''' results go to xx0, yy0, xx1, yy1 and kerare.
        ''' </summary>
        Public Shared Sub sizeframe(ii As Integer, pbx1 As Object)
            Dim hd As Image
            hd = pbx1.Image
            kerare = 1
            Dim mh, mw As Double
            Dim hu1, hu2 As Double
            Dim ww, wh, ww2, wh2 As Double
            mw = igsize(0, ii)
            mh = igsize(1, ii)
            ' Landscape or square: fit by width unless the scaled height would exceed 127, in
            ' which case fit by height.
            If mh <= mw Then
                If ((mh * 165) / mw) > 127 Then hu1 = 127 / mh Else hu1 = 165 / mw
                ' The image is wider than the target ratio, so the box takes the image's full
                ' height and a reduced width. Otherwise it takes the full width and a reduced
                ' height: with 4000×3000 and a ratio of 1.5, hu1 is 0.04125, ww is 165, hu2 is 110
                ' and wh2 is 123.75.
                If mw / mh > racio(isize(ii)) Then
                    hu2 = mh * hu1
                    ww = hu2 * racio(isize(ii))
                    ww2 = mw * hu1
                Else
                    ww = mw * hu1
                    hu2 = ww / racio(isize(ii))
                    wh2 = mh * hu1
                End If
            Else
                ' Portrait images are always fitted to the 127-pixel height, which keeps their
                ' width below 165.
                hu1 = 127 / mh
                If mh / mw > racio(isize(ii)) Then
                    ww = mw * hu1
                    hu2 = ww * racio(isize(ii))
                    wh2 = mh * hu1
                Else
                    hu2 = mh * hu1
                    ww = hu2 / racio(isize(ii))
                    ww2 = mw * hu1
                End If
            End If
            ' Centres the box; the Double result is rounded into an Integer with banker's
            ' rounding, so in the example above (127 − 110) / 2 = 8.5 gives yy0 8 and yy1 111.
            yy0 = (127 - hu2) / 2
            xx0 = (165 - ww) / 2
            xx1 = 165 - (xx0 * 2)
            yy1 = 127 - (yy0 * 2)
            Dim aa1 As Double
            Dim bb1 As Double
            ' Only one of ww2 and wh2 is set in each branch; the other stays 0, so its ratio
            ' becomes Double Infinity rather than an error, and the minimum below picks the set
            ' one. In the example, bb1 = 110 × 0.98 / 123.75 ≈ 0.871 becomes kerare.
            aa1 = ww * 0.98 / ww2
            bb1 = hu2 * 0.98 / wh2
            If aa1 >= bb1 Then
                kerare = bb1
            Else
                kerare = aa1
            End If
        End Sub
        ''' <summary>
        ''' Replaces the two overlay labels of panel j inside pbx1. Label 0 covers 98% of the frame
        ''' rectangle from sizeframe with a fully transparent background (alpha i × … = 0). Label 1
        ''' covers the whole 165×127 area with alpha TrackBar1.Value × 48; values above 5 exceed
        ''' 255, which Color.FromArgb rejects by throwing.
        ''' </summary>
        Public Shared Sub m_label_make(pbx1 As Object, j As Integer)
            Dim i As Integer
            For i = 0 To 1
                ' Disposing the previous labels keeps repeated calls from stacking new labels over
                ' old ones in the panel.
                If Not IsNothing(m_label(i, j)) Then
                    m_label(i, j).Dispose()
                    m_label(i, j) = Nothing
                End If
                m_label(i, j) = New Label()
                If i = 0 Then
                    m_label(i, j).SetBounds(xx0, yy0, xx1 * 0.98, yy1 * 0.98)
                Else
                    m_label(i, j).SetBounds(0, 0, 165, 127)
                End If
                m_label(i, j).BackColor = Color.FromArgb(i * (Dialog9.TrackBar1.Value * 48), 64, 64, 64)
                m_label(i, j).BorderStyle = BorderStyle.Fixed3D
                m_label(i, j).Text = ""
                pbx1.Controls.Add(m_label(i, j))
                ' j selects the Form1 click and double-click handlers that belong to panel j + 1;
                ' a j outside 0 to 9 gets labels with no handlers.
                If j = 0 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox1_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m1_Click
                ElseIf j = 1 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox2_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m2_Click
                ElseIf j = 2 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox3_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m3_Click
                ElseIf j = 3 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox4_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m4_Click
                ElseIf j = 4 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox5_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m5_Click
                ElseIf j = 5 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox6_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m6_Click
                ElseIf j = 6 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox7_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m7_Click
                ElseIf j = 7 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox8_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m8_Click
                ElseIf j = 8 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox9_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m9_Click
                ElseIf j = 9 Then
                    AddHandler m_label(i, j).MouseDoubleClick, AddressOf Form1.PictureBox10_Click
                    AddHandler m_label(i, j).MouseClick, AddressOf Form1.m10_Click
                End If
                m_label(i, j).Cursor = Cursors.Hand
                ' DoEvents lets the panel repaint after each label is added.
                Application.DoEvents()
            Next
        End Sub
        ''' <summary>
        ''' Rotates frame ii's thumbnail in place by rote1 quarter turns clockwise (1 = 90°, 2 =
        ''' 180°, 3 = 270°); 0 or any other value leaves it unchanged. The parameters are untyped
        ''' Object, so rote1 is compared by value whatever numeric type is passed.
        ''' </summary>
        Public Shared Sub roteimage1(ii, rote1)

            If rote1 = 1 Then
                iviewimage(ii).RotateFlip(RotateFlipType.Rotate90FlipNone)
            ElseIf rote1 = 2 Then
                iviewimage(ii).RotateFlip(RotateFlipType.Rotate180FlipNone)
            ElseIf rote1 = 3 Then
                iviewimage(ii).RotateFlip(RotateFlipType.Rotate270FlipNone)
            End If
        End Sub
        ''' <summary>
        ''' Fills Form1's first panel from frame ii: name in Label1, status in Label11, ratio
        ''' warning Label37, date notice Label101, PictureBox1, CheckBox1, ComboBox1 and ComboBox13,
        ''' RichTextBox1 and TextBox1; hyouji02 to hyouji10 do the same for panels 2 to 10. An index
        ''' outside imaisu's bounds only hides the panel.
        ''' </summary>
        Public Shared Sub hyouji01(ii As Integer)
            ' Only imaisu's bounds are checked, so every other per-frame array read below must be
            ' at least as long as imaisu.
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel1.Visible = False
            Else
                Form1.Panel1.Visible = True
                Form1.Label1.Text = iname(ii)
                ' The pending rotation from shotdate2 is applied once to the thumbnail and then
                ' cleared, so showing the frame again does not turn it a second time.
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                ' -1 marks a frame whose load failed: the panel shows the error thumbnail with the
                ' data-error text in red and is disabled, and the rest of the setup is skipped.
                If imaisu(ii) = -1 Then
                    Form1.Label11.Text = "データ異常です"
                    Form1.Label11.ForeColor = Color.Red
                    Form1.PictureBox1.Image = iviewimage(ii)
                    Form1.Label37.Visible = False
                    Form1.Panel1.Enabled = False
                Else
                    Form1.Panel1.Enabled = True
                    Form1.PictureBox1.Image = iviewimage(ii)
                    Form1.CheckBox1.Visible = True
                    Form1.ComboBox1.Visible = True
                    ' Size index i is stored in column i + 1 of NsizeA.
                    Form1.ComboBox1.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox13.SelectedItem = imenshitsu(ii)
                    ' The pixel size is read from the file the first time an image frame is shown
                    ' without one; Image.FromFile decodes the whole file.
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    ' In mode1 = 1 / mode10 = 1 the full date is shown. A visible notice label
                    ' takes the value of hizukekihon, and a frame with no date, or whose notice
                    ' stays visible, has its date flag cleared.
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label101.Visible Then
                            Form1.Label101.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label101.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox1.Text = idate(ii)
                    Else
                        Form1.Label101.Visible = False
                        ' In this mode main00 has prefixed idate with a fixed six-character text,
                        ' so only that text appears in the check box.
                        Form1.CheckBox1.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox1.Checked = ihizuke(ii)
                    Form1.RichTextBox1.Text = ibiko(ii)
                    Form1.ComboBox1.Enabled = True
                    ' A kkeik of 0 means the size has no pixel threshold, and the status label
                    ' shows dashes.
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label11.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label11.Text = "T"
                            Form1.Label11.Visible = True
                        Else
                            Form1.Label11.Text = ""
                            Form1.Label11.Visible = False
                        End If
                        ' The threshold is kkeik × 10,000 pixels: with kkeik 200, a 1600×1200
                        ' image (1,920,000) fails and gets the red triangle, while 2000×1500
                        ' (3,000,000) passes.
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label11.ForeColor = Color.Red
                                Form1.Label11.Text = "△" & Form1.Label11.Text
                                Form1.Label11.Visible = True
                            End If
                        End If
                    End If
                    ' With Dialog9.CheckBox19 ticked, the long-to-short side ratio is compared
                    ' with sizehiritsu. A 4000×3000 image gives 1.333, which is within 0.25 of
                    ' 1.5, so the warning stays hidden; frames recorded as 1×1 give 1, and 0×0
                    ' gives NaN, which never shows the warning.
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label37.Visible = True
                        Else
                            Form1.Label37.Visible = False
                        End If
                    End If
                    Form1.TextBox1.Enabled = True
                    Form1.TextBox1.Visible = True
                    Form1.TextBox1.Text = imaisu(ii).ToString("0")
                    ' Unless watari is set, a frame with a positive quantity gets a LemonChiffon
                    ' background and any other frame the default colour.
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel1.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel1.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                ' ComEn = 1 overwrites this frame's imenshitsu with Menshumem; ComEn is then
                ' cleared, so the override applies only to this one call.
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox13.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 2: Panel2, Label2 and Label12, ratio warning Label38,
        ''' notice Label102, PictureBox2, CheckBox2, ComboBox2 and ComboBox14, RichTextBox2 and
        ''' TextBox2.
        ''' </summary>
        Public Shared Sub hyouji02(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel2.Visible = False
            Else

                Form1.Panel2.Visible = True

                Form1.Label2.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                ' Error frame: the data-error text goes into Label12 and Panel2 is disabled, so
                ' its controls keep whatever they showed before.
                If imaisu(ii) = -1 Then
                    Form1.Label12.Text = "データ異常です"
                    Form1.Label12.ForeColor = Color.Red
                    Form1.PictureBox2.Image = iviewimage(ii)
                    Form1.Label38.Visible = False
                    Form1.Panel2.Enabled = False
                Else
                    Form1.Panel2.Enabled = True
                    Form1.PictureBox2.Image = iviewimage(ii)
                    Form1.CheckBox2.Visible = True
                    Form1.ComboBox2.Visible = True
                    Form1.ComboBox2.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox14.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label102.Visible = True Then
                            Form1.Label102.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label102.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox2.Text = idate(ii)
                    Else
                        Form1.Label102.Visible = False
                        Form1.CheckBox2.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox2.Checked = ihizuke(ii)
                    Form1.RichTextBox2.Text = ibiko(ii)
                    Form1.ComboBox2.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label12.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label12.Text = "T"
                            Form1.Label12.Visible = True
                        Else
                            Form1.Label12.Text = ""
                            Form1.Label12.Visible = False
                        End If
                        ' Sets ikaizoudo for the frame from the same kkeik × 10,000 pixel
                        ' threshold that hyouji01 uses.
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label12.ForeColor = Color.Red
                                Form1.Label12.Text = "△" & Form1.Label12.Text
                                Form1.Label12.Visible = True
                            End If
                        End If
                    End If
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label38.Visible = True
                        Else
                            Form1.Label38.Visible = False
                        End If
                    End If
                    Form1.TextBox2.Enabled = True
                    Form1.TextBox2.Visible = True
                    Form1.TextBox2.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel2.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel2.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                ' ComEn is cleared only for a valid index; an out-of-range call leaves it set for
                ' the next panel.
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox14.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0


            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 3: Panel3, Label3 and Label13, ratio warning Label39,
        ''' notice Label103, PictureBox3, CheckBox3, ComboBox3 and ComboBox15, RichTextBox3 and
        ''' TextBox3.
        ''' </summary>
        Public Shared Sub hyouji03(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel3.Visible = False
            Else

                Form1.Panel3.Visible = True

                Form1.Label3.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label13.Text = "データ異常です"
                    Form1.Label13.ForeColor = Color.Red
                    Form1.PictureBox3.Image = iviewimage(ii)
                    Form1.Label39.Visible = False
                    Form1.Panel3.Enabled = False
                Else
                    Form1.Panel3.Enabled = True
                    Form1.PictureBox3.Image = iviewimage(ii)
                    Form1.CheckBox3.Visible = True
                    Form1.ComboBox3.Visible = True
                    Form1.ComboBox3.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox15.SelectedItem = imenshitsu(ii)
                    ' Pixel size is loaded lazily only for frames with iexten 1; other frames keep
                    ' the values tateyoko2 or main00 stored.
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label103.Visible = True Then
                            Form1.Label103.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label103.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox3.Text = idate(ii)
                    Else
                        Form1.Label103.Visible = False
                        Form1.CheckBox3.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox3.Checked = ihizuke(ii)
                    Form1.RichTextBox3.Text = ibiko(ii)
                    Form1.ComboBox3.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label13.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label13.Text = "T"
                            Form1.Label13.Visible = True
                        Else
                            Form1.Label13.Text = ""
                            Form1.Label13.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label13.ForeColor = Color.Red
                                Form1.Label13.Text = "△" & Form1.Label13.Text
                                Form1.Label13.Visible = True
                            End If
                        End If
                    End If
                    ' The ratio check runs only while Dialog9.CheckBox19 is ticked; otherwise
                    ' Label39 keeps its previous visibility.
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label39.Visible = True
                        Else
                            Form1.Label39.Visible = False
                        End If
                    End If
                    Form1.TextBox3.Enabled = True
                    Form1.TextBox3.Visible = True
                    Form1.TextBox3.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel3.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel3.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox15.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 4: Panel4, Label4 and Label14, ratio warning Label40,
        ''' notice Label104, PictureBox4, CheckBox4, ComboBox4 and ComboBox16, RichTextBox4 and
        ''' TextBox4.
        ''' </summary>
        Public Shared Sub hyouji04(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel4.Visible = False
            Else

                Form1.Panel4.Visible = True
                Form1.Label4.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label14.Text = "データ異常です"
                    Form1.Label14.ForeColor = Color.Red
                    Form1.PictureBox4.Image = iviewimage(ii)
                    Form1.Label40.Visible = False
                    Form1.Panel4.Enabled = False
                Else
                    Form1.Panel4.Enabled = True
                    Form1.PictureBox4.Image = iviewimage(ii)
                    Form1.CheckBox4.Visible = True
                    Form1.ComboBox4.Visible = True
                    Form1.ComboBox4.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox16.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    ' In mode1 = 1 / mode10 = 1 a frame whose date is the dash placeholder always
                    ' ends up with its date flag cleared.
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label104.Visible = True Then
                            Form1.Label104.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label104.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox4.Text = idate(ii)
                    Else
                        Form1.Label104.Visible = False
                        Form1.CheckBox4.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox4.Checked = ihizuke(ii)
                    Form1.RichTextBox4.Text = ibiko(ii)
                    Form1.ComboBox4.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label14.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label14.Text = "T"
                            Form1.Label14.Visible = True
                        Else
                            Form1.Label14.Text = ""
                            Form1.Label14.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label14.ForeColor = Color.Red
                                Form1.Label14.Text = "△" & Form1.Label14.Text
                                Form1.Label14.Visible = True
                            End If
                        End If
                    End If
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label40.Visible = True
                        Else
                            Form1.Label40.Visible = False
                        End If
                    End If
                    Form1.TextBox4.Enabled = True
                    Form1.TextBox4.Visible = True
                    ' The quantity is shown as a whole number through the "0" format.
                    Form1.TextBox4.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel4.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel4.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox16.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 5: Panel5, Label5 and Label15, ratio warning Label41,
        ''' notice Label105, PictureBox5, CheckBox5, ComboBox5 and ComboBox17, RichTextBox5 and
        ''' TextBox5.
        ''' </summary>
        Public Shared Sub hyouji05(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel5.Visible = False
            Else

                Form1.Panel5.Visible = True

                Form1.Label5.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label15.Text = "データ異常です"
                    Form1.Label15.ForeColor = Color.Red
                    Form1.PictureBox5.Image = iviewimage(ii)
                    Form1.Label41.Visible = False
                    Form1.Panel5.Enabled = False
                Else
                    Form1.Panel5.Enabled = True
                    Form1.PictureBox5.Image = iviewimage(ii)
                    Form1.CheckBox5.Visible = True
                    Form1.ComboBox5.Visible = True
                    Form1.ComboBox5.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox17.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label105.Visible = True Then
                            Form1.Label105.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label105.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox5.Text = idate(ii)
                    Else
                        Form1.Label105.Visible = False
                        Form1.CheckBox5.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox5.Checked = ihizuke(ii)
                    Form1.RichTextBox5.Text = ibiko(ii)
                    Form1.ComboBox5.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label15.Text = "-----"
                    Else
                        ' With a kkeik above 0, Label15 starts as "T" or empty, and a frame below
                        ' the threshold gets a red triangle in front of it.
                        If itolim(ii) = True Then
                            Form1.Label15.Text = "T"
                            Form1.Label15.Visible = True
                        Else
                            Form1.Label15.Text = ""
                            Form1.Label15.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label15.ForeColor = Color.Red
                                Form1.Label15.Text = "△" & Form1.Label15.Text
                                Form1.Label15.Visible = True
                            End If
                        End If
                    End If
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label41.Visible = True
                        Else
                            Form1.Label41.Visible = False
                        End If
                    End If
                    Form1.TextBox5.Enabled = True
                    Form1.TextBox5.Visible = True
                    Form1.TextBox5.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel5.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel5.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox17.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 6: Panel6, Label6 and Label16, ratio warning Label42,
        ''' notice Label106, PictureBox6, CheckBox6, ComboBox6 and ComboBox18, RichTextBox6 and
        ''' TextBox6.
        ''' </summary>
        Public Shared Sub hyouji06(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel6.Visible = False
            Else

                Form1.Panel6.Visible = True

                Form1.Label6.Text = iname(ii)
                ' The rotation must be applied before the image is handed to PictureBox6, so the
                ' panel shows the thumbnail already turned.
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label16.Text = "データ異常です"
                    Form1.Label16.ForeColor = Color.Red
                    Form1.PictureBox6.Image = iviewimage(ii)
                    Form1.Label42.Visible = False
                    Form1.Panel6.Enabled = False
                Else
                    Form1.Panel6.Enabled = True
                    Form1.PictureBox6.Image = iviewimage(ii)
                    Form1.CheckBox6.Visible = True
                    Form1.ComboBox6.Visible = True
                    Form1.ComboBox6.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox18.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label106.Visible = True Then
                            Form1.Label106.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label106.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox6.Text = idate(ii)
                    Else
                        Form1.Label106.Visible = False
                        Form1.CheckBox6.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox6.Checked = ihizuke(ii)
                    Form1.RichTextBox6.Text = ibiko(ii)
                    Form1.ComboBox6.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label16.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label16.Text = "T"
                            Form1.Label16.Visible = True
                        Else
                            Form1.Label16.Text = ""
                            Form1.Label16.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label16.ForeColor = Color.Red
                                Form1.Label16.Text = "△" & Form1.Label16.Text
                                Form1.Label16.Visible = True
                            End If
                        End If
                    End If
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label42.Visible = True
                        Else
                            Form1.Label42.Visible = False
                        End If
                    End If
                    Form1.TextBox6.Enabled = True
                    Form1.TextBox6.Visible = True
                    Form1.TextBox6.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel6.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel6.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox18.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 7: Panel7, Label7 and Label17, ratio warning Label43,
        ''' notice Label107, PictureBox7, CheckBox7, ComboBox7 and ComboBox19, RichTextBox7 and
        ''' TextBox7.
        ''' </summary>
        Public Shared Sub hyouji07(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel7.Visible = False
            Else

                Form1.Panel7.Visible = True
                Form1.Label7.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label17.Text = "データ異常です"
                    Form1.Label17.ForeColor = Color.Red
                    Form1.PictureBox7.Image = iviewimage(ii)
                    Form1.Label43.Visible = False
                    Form1.Panel7.Enabled = False
                Else
                    Form1.Panel7.Enabled = True
                    Form1.PictureBox7.Image = iviewimage(ii)
                    Form1.CheckBox7.Visible = True
                    Form1.ComboBox7.Visible = True
                    Form1.ComboBox7.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox19.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label107.Visible = True Then
                            Form1.Label107.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label107.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox7.Text = idate(ii)
                    Else
                        Form1.Label107.Visible = False
                        Form1.CheckBox7.Text = Mid(idate(ii), 1, 6)
                    End If
                    ' The check box state is written after the mode branch, so any clearing of
                    ' ihizuke above is reflected here.
                    Form1.CheckBox7.Checked = ihizuke(ii)
                    Form1.RichTextBox7.Text = ibiko(ii)
                    Form1.ComboBox7.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label17.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label17.Text = "T"
                            Form1.Label17.Visible = True
                        Else
                            Form1.Label17.Text = ""
                            Form1.Label17.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label17.ForeColor = Color.Red
                                Form1.Label17.Text = "△" & Form1.Label17.Text
                                Form1.Label17.Visible = True
                            End If
                        End If
                    End If
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label43.Visible = True
                        Else
                            Form1.Label43.Visible = False
                        End If
                    End If
                    Form1.TextBox7.Enabled = True
                    Form1.TextBox7.Visible = True
                    Form1.TextBox7.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel7.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel7.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox19.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 8: Panel8, Label8 and Label18, ratio warning Label44,
        ''' notice Label108, PictureBox8, CheckBox8, ComboBox8 and ComboBox20, RichTextBox8 and
        ''' TextBox8.
        ''' </summary>
        Public Shared Sub hyouji08(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel8.Visible = False
            Else

                Form1.Panel8.Visible = True

                Form1.Label8.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label18.Text = "データ異常です"
                    Form1.Label18.ForeColor = Color.Red
                    Form1.PictureBox8.Image = iviewimage(ii)
                    Form1.Label44.Visible = False
                    Form1.Panel8.Enabled = False
                Else
                    Form1.Panel8.Enabled = True
                    Form1.PictureBox8.Image = iviewimage(ii)
                    Form1.CheckBox8.Visible = True
                    Form1.ComboBox8.Visible = True
                    Form1.ComboBox8.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox20.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label108.Visible = True Then
                            Form1.Label108.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label108.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox8.Text = idate(ii)
                    Else
                        Form1.Label108.Visible = False
                        Form1.CheckBox8.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox8.Checked = ihizuke(ii)
                    Form1.RichTextBox8.Text = ibiko(ii)
                    Form1.ComboBox8.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label18.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label18.Text = "T"
                            Form1.Label18.Visible = True
                        Else
                            Form1.Label18.Text = ""
                            Form1.Label18.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label18.ForeColor = Color.Red
                                Form1.Label18.Text = "△" & Form1.Label18.Text
                                Form1.Label18.Visible = True
                            End If
                        End If
                    End If
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label44.Visible = True
                        Else
                            Form1.Label44.Visible = False
                        End If
                    End If
                    Form1.TextBox8.Enabled = True
                    Form1.TextBox8.Visible = True
                    Form1.TextBox8.Text = imaisu(ii).ToString("0")
                    ' When watari is True the background is left untouched, so it keeps the colour
                    ' from the frame shown there before.
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel8.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel8.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox20.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 9: Panel9, Label9 and Label19, ratio warning Label45,
        ''' notice Label109, PictureBox9, CheckBox9, ComboBox9 and ComboBox21, RichTextBox9 and
        ''' TextBox9.
        ''' </summary>
        Public Shared Sub hyouji09(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel9.Visible = False
            Else

                Form1.Panel9.Visible = True
                Form1.Label9.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label19.Text = "データ異常です"
                    Form1.Label19.ForeColor = Color.Red
                    Form1.PictureBox9.Image = iviewimage(ii)
                    Form1.Label45.Visible = False
                    Form1.Panel9.Enabled = False
                Else
                    Form1.Panel9.Enabled = True
                    Form1.PictureBox9.Image = iviewimage(ii)
                    Form1.CheckBox9.Visible = True
                    Form1.ComboBox9.Visible = True
                    Form1.ComboBox9.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox21.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label109.Visible = True Then
                            Form1.Label109.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label109.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox9.Text = idate(ii)
                    Else
                        Form1.Label109.Visible = False
                        Form1.CheckBox9.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox9.Checked = ihizuke(ii)
                    Form1.RichTextBox9.Text = ibiko(ii)
                    Form1.ComboBox9.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label19.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label19.Text = "T"
                            Form1.Label19.Visible = True
                        Else
                            Form1.Label19.Text = ""
                            Form1.Label19.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label19.ForeColor = Color.Red
                                Form1.Label19.Text = "△" & Form1.Label19.Text
                                Form1.Label19.Visible = True
                            End If
                        End If
                    End If
                    ' The ratio is always taken as the long side over the short side, so a
                    ' portrait and a landscape image of the same shape give the same value.
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label45.Visible = True
                        Else
                            Form1.Label45.Visible = False
                        End If
                    End If
                    Form1.TextBox9.Enabled = True
                    Form1.TextBox9.Visible = True
                    Form1.TextBox9.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel9.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel9.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox21.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Same steps as hyouji01 for panel 10: Panel10, Label10 and Label20, ratio warning
        ''' Label46, notice Label110, PictureBox10, CheckBox10, ComboBox10 and ComboBox22,
        ''' RichTextBox10 and TextBox10.
        ''' </summary>
        Public Shared Sub hyouji10(ii As Integer)
            If ii > UBound(imaisu) Or ii < 0 Then
                Form1.Panel10.Visible = False
            Else

                Form1.Panel10.Visible = True
                Form1.Label10.Text = iname(ii)
                If irote(ii) > 0 Then
                    roteimage1(ii, irote(ii))
                    irote(ii) = 0
                End If
                If imaisu(ii) = -1 Then
                    Form1.Label20.Text = "データ異常です"
                    Form1.Label20.ForeColor = Color.Red
                    Form1.PictureBox10.Image = iviewimage(ii)
                    Form1.Label46.Visible = False
                    Form1.Panel10.Enabled = False
                Else
                    Form1.Panel10.Enabled = True
                    Form1.PictureBox10.Image = iviewimage(ii)
                    Form1.CheckBox10.Visible = True
                    Form1.ComboBox10.Visible = True
                    Form1.ComboBox10.SelectedItem = NsizeA(0, isize(ii) + 1)
                    Form1.ComboBox22.SelectedItem = imenshitsu(ii)
                    If igsize(0, ii) = 0 And iexten(ii) = 1 Then
                        Dim pix As Image
                        pix = Image.FromFile(items(ii))
                        igsize(0, ii) = pix.Width
                        igsize(1, ii) = pix.Height
                        igsize(2, ii) = igsize(0, ii) * igsize(1, ii)
                        pix.Dispose()
                    End If
                    If mode1 = 1 And mode10 = 1 Then
                        If Form1.Label110.Visible = True Then
                            Form1.Label110.Visible = hizukekihon
                        End If
                        If idate(ii) = "----.--.--" Or Form1.Label110.Visible Then
                            ihizuke(ii) = False
                        End If
                        Form1.CheckBox10.Text = idate(ii)
                    Else
                        Form1.Label110.Visible = False
                        Form1.CheckBox10.Text = Mid(idate(ii), 1, 6)
                    End If
                    Form1.CheckBox10.Checked = ihizuke(ii)
                    Form1.RichTextBox10.Text = ibiko(ii)
                    Form1.ComboBox10.Enabled = True
                    If kkeik(isize(ii)) = 0 Then
                        Form1.Label20.Text = "-----"
                    Else
                        If itolim(ii) = True Then
                            Form1.Label20.Text = "T"
                            Form1.Label20.Visible = True
                        Else
                            Form1.Label20.Text = ""
                            Form1.Label20.Visible = False
                        End If
                        If igsize(2, ii) >= (kkeik(isize(ii)) * 10000) Then
                            ikaizoudo(ii) = True
                        Else
                            ikaizoudo(ii) = False
                            If kkeik(isize(ii)) > 0 Then
                                Form1.Label20.ForeColor = Color.Red
                                Form1.Label20.Text = "△" & Form1.Label20.Text
                                Form1.Label20.Visible = True
                            End If
                        End If
                    End If
                    If Dialog9.CheckBox19.Checked = True Then
                        Dim ninnbyou1 As Double = 0
                        If igsize(0, ii) <= igsize(1, ii) Then
                            ninnbyou1 = igsize(1, ii) / igsize(0, ii)
                        Else
                            ninnbyou1 = igsize(0, ii) / igsize(1, ii)
                        End If
                        If Math.Abs(sizehiritsu(isize(ii) + 1) - ninnbyou1) > 0.25 Then
                            Form1.Label46.Visible = True
                        Else
                            Form1.Label46.Visible = False
                        End If
                    End If
                    Form1.TextBox10.Enabled = True
                    Form1.TextBox10.Visible = True
                    Form1.TextBox10.Text = imaisu(ii).ToString("0")
                    If watari = False Then
                        If imaisu(ii) > 0 Then
                            Form1.Panel10.BackColor = Color.LemonChiffon
                        Else
                            Form1.Panel10.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End If
                ' When ComEn is 1 the override is written to both imenshitsu and ComboBox22 after
                ' the normal selection, so it replaces the frame's stored value.
                If Form1.ComEn = 1 Then
                    imenshitsu(ii) = Menshumem
                    Form1.ComboBox22.SelectedItem = Menshumem
                End If
                Form1.ComEn = 0

            End If
        End Sub
        ''' <summary>
        ''' Stores frame ii's width, height and pixel count in igsize rows 0 to 2. Frames with
        ''' iexten 0 are recorded as 1×1 with a pixel count of 0. An irote0 of 1 or 3 (a quarter
        ''' turn) swaps the sides, so a 4000×3000 file with irote0 1 is recorded as 3000 wide and
        ''' 4000 high.
        ''' </summary>
        Public Shared Sub tateyoko2(ii As Integer)
            If iexten(ii) = 0 Then
                igsize(0, ii) = 1
                igsize(1, ii) = 1
                igsize(2, ii) = 0
            Else
                Dim myBitmap As System.Drawing.Image
                Using fst As System.IO.FileStream = _
                    System.IO.File.OpenRead(items(ii))
                    ' Opening without validation reads what is needed for Width and Height without
                    ' decoding every pixel; the Using block closes the file afterwards.
                    myBitmap = System.Drawing.Image.FromStream(fst, False, False)
                    If irote0(ii) = 1 Or irote0(ii) = 3 Then
                        igsize(1, ii) = myBitmap.Width
                        igsize(0, ii) = myBitmap.Height
                    Else
                        igsize(0, ii) = myBitmap.Width
                        igsize(1, ii) = myBitmap.Height
                    End If
                    myBitmap.Dispose()
                    igsize(2, ii) = igsize(1, ii) * igsize(0, ii)
                End Using
            End If

        End Sub
        ''' <summary>
        ''' Makes panels 0 to ij − 1 visible and disables panels ij to 9: ij 0 only disables, and ij
        ''' 10 only shows. panels must hold ten entries.
        ''' </summary>
        Public Shared Sub hyouji_no(ij As Integer)
            Dim i As Integer
            For i = 0 To ij - 1
                panels(i).Visible = True
            Next
            For i = ij To 9
                panels(i).Enabled = False
            Next

        End Sub

        ''' <summary>
        ''' Redraws the current page. The page count is Dialog1.kazu / 10 rounded up and the current
        ''' page is starts / 10 + 1, shown in Label30; ComboBox24 is refilled with page numbers,
        ''' every overlay label is disposed, picrifr blanks all panels, and frames starts to starts
        ''' + 9 go to hyouji01 to hyouji10.
        ''' </summary>
        Public Shared Sub hyouji()
            Dim j, jus, jj, j5, max1 As Integer
            Form1.ComboBox24.Items.Clear()
            jj = Dialog1.starts
            ' Ceiling division: kazu 23 gives 2 and then 3 pages, while kazu 20 stays at 2.
            jus = Fix(Dialog1.kazu / 10)
            If jus * 10 < Dialog1.kazu Then
                jus = jus + 1
            End If
            ' Integer assignment rounds the Double result; with starts a multiple of 10 it is
            ' exact, so starts 20 shows page 3.
            max1 = jj / 10 + 1
            Form1.Label30.Text = max1.ToString + "/" + jus.ToString
            Application.DoEvents()
            For j = 1 To jus
                Form1.ComboBox24.Items.Add(j)
            Next
            Dim m, n As Integer
            For m = 0 To 1
                For n = 0 To 9
                    If Not IsNothing(m_label(m, n)) Then
                        m_label(m, n).Dispose()
                        m_label(m, n) = Nothing
                    End If
                Next
            Next
            picrifr()
            j = jj
            ' For each slot, j equal to kazu means the list ends before this panel: hyouji_no
            ' shows the earlier panels, disables the rest and returns. Case Is <= then matches
            ' only j below kazu and fills the panel, and Case Else hides panels past the end. With
            ' starts 20 and kazu 23, slots 20 to 22 are filled and slot 23 calls hyouji_no(3).
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(0)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji01(j)
                Case Else
                    panels(0).visible = False
            End Select
            j = jj + 1
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(1)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji02(j)
                Case Else
                    panels(1).visible = False
            End Select
            j = jj + 2
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(2)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji03(j)
                Case Else
                    panels(2).visible = False
            End Select
            j = jj + 3
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(3)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji04(j)
                Case Else
                    panels(3).visible = False
            End Select
            j = jj + 4
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(4)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji05(j)
                Case Else
                    panels(4).visible = False
            End Select
            j = jj + 5
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(5)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji06(j)
                Case Else
                    panels(5).visible = False
            End Select
            j = jj + 6
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(6)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji07(j)
                Case Else
                    panels(6).visible = False
            End Select
            j = jj + 7
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(7)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji08(j)
                Case Else
                    panels(7).visible = False
            End Select
            j = jj + 8
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(8)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji09(j)
                Case Else
                    panels(8).visible = False
            End Select
            j = jj + 9
            Select Case j
                Case Dialog1.kazu
                    hyouji_no(9)
                    Exit Sub
                Case Is <= Dialog1.kazu
                    hyouji10(j)
                    ' Only when all ten slots hold frames are all panels made visible here;
                    ' shorter pages rely on hyouji_no.
                    For j5 = 0 To 9
                        panels(j5).Visible = True
                    Next
                Case Else
                    panels(9).visible = False
            End Select
        End Sub

        ''' <summary>
        ''' Loads the first jj rows of Dialog5_A.ListView1 into the per-frame arrays. Column 4 holds
        ''' the file path, and columns 5 to 7, when present, hold quantity, date flag and size
        ''' index. Progress is shown in Form7, and frames on the current page appear in Form1 as
        ''' soon as they are read. The order is: disable buttons, redraw, reset the arrays, open the
        ''' progress windows, run the loop, recompute the total, then restore the controls at owari.
        ''' </summary>
        Public Shared Sub main00(jj As Integer)

            Dim i, j, i3 As Integer
            Dim jus As Integer
            Dim setumei As String = ""
            Dim order1 As Boolean = False
            ' These Form1 buttons stay disabled for the whole load; every exit path ends at owari,
            ' which enables them again.
            Form1.Button36.Enabled = False
            Form1.ComboBox11.Enabled = False
            Form1.Button31.Enabled = False
            Form1.Button1.Enabled = False
            Form1.Button2.Enabled = False
            Form1.Button8.Enabled = False
            Form1.Button7.Enabled = False
            Form1.Button9.Enabled = False
            Form1.Button10.Enabled = False
            ' hyouji runs while the arrays still hold the previous frames; the ReDim below then
            ' empties them.
            hyouji()
            ' ReDim without Preserve resets every slot; imenshitsu and ibiko are not reset here
            ' but are written for each image frame the loop loads.
            ReDim items(1999)
            ReDim otems(1999)
            ReDim iname(1999)
            ReDim idate(1999)
            ReDim imaisu(1999)
            ReDim isize(1999)
            ReDim ihizuke(1999)
            ReDim ikaizoudo(1999)
            ReDim iviewimage(1999)
            ReDim irote(1999)
            ReDim irote0(1999)
            ReDim itolim(1999)
            ReDim igsize(5, 1999)
            ReDim iexten(1999)
            i = 0
            Form7.TopLevel = True
            Form7.TopMost = True
            hizukekihon = False
            If dpohswitch = False And mode1 = 1 And mode10 = 1 Then
                Form25.TopMost = True
                Form25.Show()
                Form26.TopMost = True
                Form26.Show()
                Form7.TopLevel = True
                Form27.TopMost = True
                Form27.Show()
            Else
                Form7.TopMost = True
            End If
            watashi000 = 0
            If Dialog5_A.ListView1.Items.Count = 0 Then
                jus = 1
                Dialog1.kazu = -1
            End If
            If mm <> "" Then
                Form7.Label3.Text = "登録中です途中で取込中止したい場合は右のボタンをクリックしてください。"
                Form7.Button1.Text = "取込中止"

            Else
                Form7.Label3.Text = "登録中です途中で取込中止したい場合は右のボタンをクリックしてください。"
                Form7.Button1.Text = "取込中止"
            End If
            Form7.Button1.Text = "取込中止"
            If d9ch3 = True Then
                Form7.Text = "注文操作可能です。"
                Form7.Height = 95
                Form1.Show()
            Else
                Form7.Text = "しばらくお待ちください。"
                Form7.Height = 250
            End If
            ' Form7 is docked 175 pixels right of and 620 pixels below Form1's top-left corner, so
            ' it sits over Form1 while Form1 stays usable.
            If d9ch3 = True Then
                Form1.Button33.Enabled = False
                Form7.StartPosition = FormStartPosition.Manual
                i = Form1.Location.X
                j = Form1.Location.Y
                Form7.Location = New Point(i + 175, j + 620)
            Else
                Form7.StartPosition = FormStartPosition.CenterScreen
            End If
            Form7.Label1.Visible = False
            Form7.Show()
            Form7.TopLevel = True
            Form25.TopLevel = True
            Form2.Close()
            Form6.Close()
            Application.DoEvents()
            i = 0
            j = 0
            Dim hantei As Integer
            Dim boo035 As Integer
            ' Only when mode1 and mode10 are both 2 does the default quantity come from
            ' Dialog5_A's NumericUpDown1; otherwise shokimaisu keeps its current value.
            If mode1 = 2 And mode10 = 2 Then
                shokimaisu = CType(Dialog5_A.NumericUpDown1.Value, Integer)
            End If
            ' Page count rounded up: jj 25 gives 2.5 and then 3 pages.
            jus = Fix(jj / 10)
            If jus < jj / 10 Then
                jus = jus + 1
            End If

            Dim firstimagefile As String

            If Dialog5_A.ListView1.Items.Count > 0 Then
                Dim di1 As DirectoryInfo
                di1 = New DirectoryInfo(Dialog5_A.ListView1.Items(0).SubItems(4).Text)
                oboedir = di1.Parent.Name

            End If

            Dim imagefile1 As String
            Dim boo As Boolean
            Dim imaisu1, kaizoudo1 As Integer
            Dim fi1 As FileInfo
            Dim kobetukin As Integer

            j = jj - 1

            For inn = 0 To j
                ' Without a code in Dialog9.TextBox3 in mode1 = 1 / mode10 = 1, the loop exits
                ' when inn reaches 11, so at most eleven frames (0 to 10) are loaded.
                If Dialog9.TextBox3.Text = "" And inn > 10 And mode1 = 1 And mode10 = 1 Then Exit For
                Try
                    kaizoudo1 = 1
                    ' With Dialog5_A.CheckBox1 ticked the list is read backwards: row jj − 1 − inn
                    ' becomes frame inn.
                    If Dialog5_A.CheckBox1.Checked = True Then
                        i3 = jj - inn - 1
                    Else
                        i3 = inn
                    End If
                    imagefile1 = Dialog5_A.ListView1.Items(i3).SubItems(4).Text

                    If System.IO.File.Exists(imagefile1) = True Then

                        ' Rows with more than five sub-items carry a quantity, a date flag and,
                        ' when rechu is set, a size index. Val gives 0 for non-numeric text, and a
                        ' flag that cannot convert to Boolean throws, which the Catch turns into
                        ' an error frame.
                        If Dialog5_A.ListView1.Items(i3).SubItems.Count > 5 Then
                            imaisu1 = Val(Dialog5_A.ListView1.Items(i3).SubItems(5).Text)
                            boo = CType(Dialog5_A.ListView1.Items(i3).SubItems(6).Text, Boolean)
                            If Dialog5_A.rechu = True Then
                                kaizoudo1 = Dialog5_A.ListView1.Items(i3).SubItems(7).Text
                            End If
                        End If
                        fi1 = New FileInfo(imagefile1)
                        setumei = fi1.Extension.ToLower
                        ' Only these extensions are loaded; any other existing file leaves the
                        ' frame empty and does not advance Dialog1.kazu.
                        Select Case setumei
                            Case ".png", ".jpg", ".jpeg", ".bmp", ".tif", ".psd", ".raw"
                                otems(inn) = imagefile1
                                items(inn) = imagefile1
                                firstimagefile = items(inn)
                                iname(inn) = fi1.Name
                                ' BMP, TIFF, PSD and RAW files get the dash placeholder date
                                ' without being read; JPEG and PNG go through shotdate.
                                If mode1 = 1 And mode10 = 1 Then
                                    If setumei = ".bmp" Or setumei = ".tif" Or setumei = ".psd" Or setumei = ".raw" Then
                                        idate(inn) = "----.--.--"
                                    Else
                                        shotdate(inn, firstimagefile)
                                    End If
                                Else
                                    If setumei = ".bmp" Or setumei = ".tif" Or setumei = ".psd" Or setumei = ".raw" Then
                                        idate(inn) = "----.--.--"
                                    Else
                                        shotdate(inn, firstimagefile)
                                    End If
                                    ' In modes other than mode1 = 1 / mode10 = 1 every date gets
                                    ' this fixed prefix, which the hyouji routines then show in
                                    ' place of the date.
                                    idate(inn) = "トリミング済" & idate(inn)
                                End If
                                ' A positive quantity from the row wins; otherwise the frame takes
                                ' the default quantity.
                                If imaisu1 > 0 Then imaisu(inn) = imaisu1 Else imaisu(inn) = shokimaisu
                                ' The first time a default quantity applies, earlier frames other
                                ' than error frames (-1) are back-filled with shokimaisu. The
                                ' running subetemaisu here only feeds the live label; it is
                                ' recomputed from imaisu after the loop.
                                If order1 = False And shokimaisu > 0 Then
                                    For a25 = 0 To inn - 1
                                        If imaisu(a25) <> -1 Then imaisu(a25) = shokimaisu
                                        subetemaisu = subetemaisu + 1
                                    Next
                                    order1 = True
                                End If
                                ' subetemaisu grows by the frame's quantity; a frame whose
                                ' quantity is positive also counts toward subetenokoma.
                                subetemaisu = subetemaisu + imaisu(inn)
                                If imaisu(inn) > 0 Then
                                    subetenokoma = subetenokoma + 1
                                    ' Past 999 counted frames with qsssettei 2, the new frame's
                                    ' quantity is set to 0 and both running totals are taken back.
                                    If subetenokoma > 999 And qsssettei = 2 Then
                                        subetenokoma = subetenokoma - 1
                                        subetemaisu = subetemaisu - imaisu(inn)
                                        imaisu(inn) = 0
                                    End If
                                End If
                                Form1.Label24.Text = subetemaisu.ToString + "枚"
                                ' The date flag read from column 6 is overwritten here: only
                                ' hizukeboo 1 or hizukekihon ticks it.
                                If hizukeboo = 1 Or hizukekihon = True Then
                                    boo = True
                                Else
                                    boo = False
                                End If
                                ihizuke(inn) = boo
                                ' shokisize −1 means the row's own size index (kaizoudo1, which is
                                ' 1 unless the row supplies one); either way imenshitsu takes
                                ' NsizeA row 1 for the chosen size.
                                If shokisize > -1 Then isize(inn) = shokisize : imenshitsu(inn) = NsizeA(1, shokisize + 1) Else isize(inn) = kaizoudo1 : imenshitsu(inn) = NsizeA(1, kaizoudo1 + 1)
                                itolim(inn) = False
                                ibiko(inn) = "メモ："

                                ' PSD and RAW frames are never decoded: a fixed image file is
                                ' loaded as their thumbnail, iexten is set to 0, and the
                                ' orientation and thumbnail steps are skipped by jumping to k1.
                                If setumei = ".psd" Or setumei = ".raw" Then
                                    iviewimage(inn) = Image.FromFile("c:\flinkneo\psd.jpg")
                                    iexten(inn) = 0
                                    GoTo k1
                                End If
                                ' Orientation is read before the thumbnail is shown, so the hyouji
                                ' call below can apply the pending turn.
                                shotdate2(inn, firstimagefile)
                                If d9ch4 = False Then
                                    main232(inn, items(inn))
                                Else
                                    ' main2 returns a separate bitmap, so the full image and its
                                    ' stream can both be released as soon as it returns.
                                    Using fullstream As System.IO.Stream = System.IO.File.OpenRead(items(inn)), fullimage As Image = System.Drawing.Image.FromStream(fullstream, False, False)
                                        main2(inn, fullimage)
                                    End Using
                                End If
                                ' A 0 in NsizeA row 3 for the frame's size marks the frame with
                                ' iexten 0, so its pixel size is never read from the file.
                                If NsizeA(3, isize(inn) + 1) = 0 Then
                                    iexten(inn) = 0
                                Else
                                    iexten(inn) = 1
                                End If
k1:
                                ' Percent done from the zero-based index: inn 49 of jj 100 gives
                                ' 49, and the last frame shows (jj − 1) / jj, not 100.
                                hantei = CType(((inn / jj) * 100), Integer)
                                If hantei > 100 Then hantei = 100
                                Form7.ProgressBar1.Value = hantei
                                Form7.Label2.Text = inn.ToString & "/" & jj.ToString

                                Dialog1.lastdir = fi1.DirectoryName
                                ' kazu counts the frames loaded so far; hyouji uses it to find
                                ' where the page ends.
                                Dialog1.kazu = inn + 1

                                ' Frames on the current page are shown at once in the panel given
                                ' by inn mod 10: inn 23 with starts 20 goes to slot 3 and
                                ' hyouji04.
                                If inn >= Dialog1.starts And inn < (Dialog1.starts + 10) Then
                                    If inn = 0 Then
                                        boo035 = 0
                                    Else
                                        boo035 = inn - Fix(inn / 10) * 10
                                    End If
                                    Select Case boo035
                                        Case 0
                                            hyouji01(inn)
                                            panels(0).visible = True
                                        Case 1
                                            hyouji02(inn)
                                            panels(1).visible = True
                                        Case 2
                                            hyouji03(inn)
                                            panels(2).visible = True
                                        Case 3
                                            hyouji04(inn)
                                            panels(3).visible = True
                                        Case 4
                                            hyouji05(inn)
                                            panels(4).visible = True
                                        Case 5
                                            hyouji06(inn)
                                            panels(5).visible = True
                                        Case 6
                                            hyouji07(inn)
                                            panels(6).visible = True
                                        Case 7
                                            hyouji08(inn)
                                            panels(7).visible = True
                                        Case 8
                                            hyouji09(inn)
                                            panels(8).visible = True
                                        Case 9
                                            hyouji10(inn)
                                            ' Filling the tenth slot makes every panel visible.
                                            For i25 = 0 To 9
                                                panels(i25).visible = True
                                            Next
                                    End Select
                                End If
                                ' Page of the frame just loaded, rounded up: inn 10 (eleven
                                ' frames) gives page 2.
                                kobetukin = Fix((inn + 1) / 10)
                                If kobetukin * 10 < inn + 1 Then kobetukin = kobetukin + 1
                                Form1.Label30.Text = kobetukin.ToString + "/" + jus.ToString
                                Application.DoEvents()
                                ' ComboBox24 is rebuilt for every frame with pages 1 to jus; j is
                                ' reused as its counter, which is harmless because the outer For
                                ' read its bound j only once, at the start.
                                Form1.ComboBox24.Items.Clear()
                                For j = 1 To jus
                                    Form1.ComboBox24.Items.Add(j)
                                Next
                                ' Buttons 4, 5 and 49 need an earlier page, and buttons 3, 6 and
                                ' 50 a later one judged against the final page count jus, not
                                ' against the frames loaded so far.
                                If Dialog1.starts <= 0 Then
                                    Form1.Button4.Enabled = False
                                    Form1.Button5.Enabled = False
                                    Form1.Button49.Enabled = False
                                Else
                                    Form1.Button4.Enabled = True
                                    Form1.Button5.Enabled = True
                                    Form1.Button49.Enabled = True
                                End If
                                If Dialog1.starts >= ((jus - 1) * 10) Then
                                    Form1.Button3.Enabled = False
                                    Form1.Button6.Enabled = False
                                    Form1.Button50.Enabled = False
                                Else
                                    Form1.Button3.Enabled = True
                                    Form1.Button6.Enabled = True
                                    Form1.Button50.Enabled = True
                                End If
                        End Select
                    Else
                        ' A listed file that no longer exists leaves an empty frame with quantity
                        ' 0 and no thumbnail, and kazu is not advanced for it.
                        imaisu(inn) = 0
                        iexten(inn) = 0
                        ihizuke(inn) = False
                        isize(inn) = 1
                        irote(inn) = 0
                        itolim(inn) = False
                        items(inn) = ""
                        ibiko(inn) = ""
                        iviewimage(inn) = Nothing
                    End If
                    ' Form7's cancel button is polled once per frame; the prompt appears only
                    ' between frames.
                    If Form7.DialogResult = Windows.Forms.DialogResult.Cancel Then
                        Dim result As DialogResult = MessageBox.Show("注文候補登録を中止しますか？", "注文候補登録中止確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                        If result = DialogResult.Yes Then
                            Form7.Close()
                            Form1.Button33.Enabled = True
                            Form1.Show()
                            ' Leaves the loop with the frames loaded so far; the total
                            ' recomputation and FoBaBu below are skipped, but owari still
                            ' re-enables the controls.
                            GoTo aa1
                        Else
                            ' Answering No resets Form7's result, so the prompt does not appear
                            ' again on the next frame.
                            Form7.DialogResult = DialogResult.None
                        End If
                    End If
                Catch ex As Exception
                    ' Any exception while handling the row turns the frame into an error frame:
                    ' the fixed error image file becomes its path and thumbnail, its quantity is
                    ' −1 and its pixel size is 0. An exception while opening that file leaves
                    ' main00 from inside this Catch.
                    items(inn) = "c:\flinkneo\errimage1.jpg"
                    otems(inn) = items(inn)
                    iname(inn) = "画像エラー"
                    idate(inn) = "----.--.--"
                    imaisu(inn) = -1
                    iexten(inn) = 0
                    isize(inn) = 1
                    ihizuke(inn) = False
                    ikaizoudo(inn) = False
                    Using errstream As System.IO.Stream = System.IO.File.OpenRead(items(inn)), errimage As Image = System.Drawing.Image.FromStream(errstream, False, False)
                        main2(inn, errimage)
                    End Using
                    irote(inn) = 0
                    itolim(inn) = False
                    igsize(0, inn) = 0
                    igsize(1, inn) = 0
                    igsize(2, inn) = 0
                    ' Error frames still count in kazu, so they take a panel slot.
                    Dialog1.kazu = inn + 1
                    If inn >= Dialog1.starts And inn < (Dialog1.starts + 10) Then
                        If inn = 0 Then
                            boo035 = 0
                        Else
                            boo035 = inn - Fix(inn / 10) * 10
                        End If
                        ' An error frame on the current page is shown in its panel with the
                        ' default background, whatever watari is.
                        If boo035 = 0 Then
                            hyouji01(inn)
                            Form1.Panel1.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 1 Then
                            hyouji02(inn)
                            Form1.Panel2.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 2 Then
                            hyouji03(inn)
                            Form1.Panel3.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 3 Then
                            hyouji04(inn)
                            Form1.Panel4.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 4 Then
                            hyouji05(inn)
                            Form1.Panel5.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 5 Then
                            hyouji06(inn)
                            Form1.Panel6.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 6 Then
                            hyouji07(inn)
                            Form1.Panel7.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 7 Then
                            hyouji08(inn)
                            Form1.Panel8.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 8 Then
                            hyouji09(inn)
                            Form1.Panel9.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                        If boo035 = 9 Then
                            hyouji10(inn)
                            Form1.Panel10.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If
                    End If
                End Try

                ' With qsssettei 2, reaching 998 loaded frames stops the load with a notice and
                ' takes the aa1 exit with the frames loaded so far.
                If Dialog1.kazu = 998 And qsssettei = 2 Then
                    Form7.Close()
                    MessageBox.Show("ご注文コマ数が９９９コマを超えました。" & vbLf & _
                                    "これ以上のコマ数は登録できません。" & vbLf & _
                                    "このまま登録した中での注文は可能です。")
                    Form1.Button33.Enabled = True
                    Form1.Show()
                    GoTo aa1
                End If
            Next inn

            subetemaisu = 0
            For o As Integer = 0 To jj - 1

                ' Error frames (−1) and frames with quantity 0 are left out of the total by the >
                ' 0 test.
                If imaisu(o) > 0 Then subetemaisu = subetemaisu + imaisu(o)

            Next
            Form1.Label24.Text = subetemaisu.ToString + "枚"
            Form7.Close()
            Dialog5_A.WindowState = FormWindowState.Minimized
            If d9ch3 = False Then
                Form1.Show()
            End If
            ' Runs only after a complete load; the aa1 exit skips it.
            Form1.FoBaBu()
            tochukajo = False

            GoTo owari
' Cancel or cap exit: Dialog5_A's buttons and drag-and-drop are enabled again so the list can be
' edited and loaded again, and tochukajo records that the load stopped early.
aa1:
            Dialog5_A.Button1.Enabled = True
            Dialog5_A.Button2.Enabled = True
            Dialog5_A.Button3.Enabled = True
            Dialog5_A.Button4.Enabled = True
            Dialog5_A.Button6.Enabled = True
            Dialog5_A.Button8.Enabled = True
            Dialog5_A.OK_Button.Enabled = True
            Dialog5_A.Cancel_Button.Enabled = True
            Dialog5_A.AllowDrop = True
            Form7.Close()
            Form7.StartPosition = FormStartPosition.CenterScreen

            tochukajo = True
' Common exit for both paths: the loading indicators are hidden, Form7's caption and button text
' are restored for its next use, and the buttons disabled at the start are enabled again together
' with Button32, Button33 and Button61 to Button70.
owari:

            Form1.Yomichu1.Visible = False
            Form1.Yomichu2.Visible = False
            Form1.Yomichu3.Visible = False
            Form1.Yomichu4.Visible = False
            Form1.Yomichu5.Visible = False
            Form1.Yomichu6.Visible = False
            Form1.Yomichu7.Visible = False
            Form1.Yomichu8.Visible = False
            Form1.Yomichu9.Visible = False
            Form1.Yomichu10.Visible = False



            Form1.Button32.Enabled = True
            Form7.Text = "しばらくお待ちください。"
            Form7.Button1.Text = "中止"
            Form1.Button36.Enabled = True
            Form1.ComboBox11.Enabled = True
            Form1.Button31.Enabled = True
            Form1.Button1.Enabled = True
            Form1.Button2.Enabled = True
            Form1.Button8.Enabled = True
            Form1.Button7.Enabled = True
            Form1.Button9.Enabled = True
            Form1.Button10.Enabled = True
            Form1.Button33.Enabled = True

            Form1.Button61.Enabled = True
            Form1.Button62.Enabled = True
            Form1.Button63.Enabled = True
            Form1.Button64.Enabled = True
            Form1.Button65.Enabled = True
            Form1.Button66.Enabled = True
            Form1.Button67.Enabled = True
            Form1.Button68.Enabled = True
            Form1.Button69.Enabled = True
            Form1.Button70.Enabled = True
            ' Under Mono without a window manager, the screen was shown while the control it
            ' remembers (もどる after a もどる) or, with d9ch3, every button was disabled, so no
            ' control took the keyboard focus; it is given now that they are enabled again.
            Form1.Focus()
        End Sub
        ''' <summary>
        ''' Blanks all ten panels before a redraw. The picture boxes drop their image references but
        ''' the images stay in iviewimage, the name and status labels are emptied, the date check
        ''' boxes and size combo boxes are hidden with the dash placeholder text, and the quantity
        ''' boxes are disabled.
        ''' </summary>
        Public Shared Sub picrifr()
            Form1.Panel1.Visible = False
            Form1.Panel2.Visible = False
            Form1.Panel3.Visible = False
            Form1.Panel4.Visible = False
            Form1.Panel5.Visible = False
            Form1.Panel6.Visible = False
            Form1.Panel7.Visible = False
            Form1.Panel8.Visible = False
            Form1.Panel9.Visible = False
            Form1.Panel10.Visible = False
            Form1.PictureBox1.Image = Nothing
            Form1.PictureBox2.Image = Nothing
            Form1.PictureBox3.Image = Nothing
            Form1.PictureBox4.Image = Nothing
            Form1.PictureBox5.Image = Nothing
            Form1.PictureBox6.Image = Nothing
            Form1.PictureBox7.Image = Nothing
            Form1.PictureBox8.Image = Nothing
            Form1.PictureBox9.Image = Nothing
            Form1.PictureBox10.Image = Nothing
            Form1.Label1.Text = ""
            Form1.Label2.Text = ""
            Form1.Label3.Text = ""
            Form1.Label4.Text = ""
            Form1.Label5.Text = ""
            Form1.Label6.Text = ""
            Form1.Label7.Text = ""
            Form1.Label8.Text = ""
            Form1.Label9.Text = ""
            Form1.Label10.Text = ""
            Form1.Label11.Text = ""
            Form1.Label12.Text = ""
            Form1.Label13.Text = ""
            Form1.Label14.Text = ""
            Form1.Label15.Text = ""
            Form1.Label16.Text = ""
            Form1.Label17.Text = ""
            Form1.Label18.Text = ""
            Form1.Label19.Text = ""
            Form1.Label20.Text = ""
            Form1.CheckBox1.Visible = False
            Form1.ComboBox1.Visible = False
            Form1.CheckBox2.Visible = False
            Form1.ComboBox2.Visible = False
            Form1.CheckBox3.Visible = False
            Form1.ComboBox3.Visible = False
            Form1.CheckBox4.Visible = False
            Form1.ComboBox4.Visible = False
            Form1.CheckBox5.Visible = False
            Form1.ComboBox5.Visible = False
            Form1.CheckBox6.Visible = False
            Form1.ComboBox6.Visible = False
            Form1.CheckBox7.Visible = False
            Form1.ComboBox7.Visible = False
            Form1.CheckBox8.Visible = False
            Form1.ComboBox8.Visible = False
            Form1.CheckBox9.Visible = False
            Form1.ComboBox9.Visible = False
            Form1.CheckBox10.Visible = False
            Form1.ComboBox10.Visible = False
            Form1.CheckBox1.Text = "----.--.--"
            Form1.CheckBox2.Text = "----.--.--"
            Form1.CheckBox3.Text = "----.--.--"
            Form1.CheckBox4.Text = "----.--.--"
            Form1.CheckBox5.Text = "----.--.--"
            Form1.CheckBox6.Text = "----.--.--"
            Form1.CheckBox7.Text = "----.--.--"
            Form1.CheckBox8.Text = "----.--.--"
            Form1.CheckBox9.Text = "----.--.--"
            Form1.CheckBox10.Text = "----.--.--"
            Form1.TextBox1.Enabled = False
            Form1.TextBox2.Enabled = False
            Form1.TextBox3.Enabled = False
            Form1.TextBox4.Enabled = False
            Form1.TextBox5.Enabled = False
            Form1.TextBox6.Enabled = False
            Form1.TextBox7.Enabled = False
            Form1.TextBox8.Enabled = False
            Form1.TextBox9.Enabled = False
            Form1.TextBox10.Enabled = False
        End Sub

        ''' <summary>
        ''' Reads the EXIF original date (tag 36867, ASCII type 2) of the file and writes it to
        ''' idate(i) as yyyy.MM.dd, converted from the stored "yyyy:MM:dd HH:mm:ss" form.
        ''' </summary>
        Public Shared Sub shotdate(ByVal i As Integer, ByVal loaddirectry As String)
            ' With Resume Next, an unreadable file, a missing tag or malformed text simply falls
            ' through, and the frame ends with the dash placeholder if idate(i) is still empty.
            On Error Resume Next
            Dim originalBitmap As New Bitmap(loaddirectry)
            Dim prop As PropertyItem
            Dim jj1, ss1, ff, dd As Date
            Dim gds As String
            For Each prop In originalBitmap.PropertyItems
                If prop.Id = 36867 And prop.Type = 2 Then
                    gds = Encoding.ASCII.GetString(prop.Value)
                    ' EXIF ASCII values end with a NUL byte, which would make the exact-format
                    ' parse fail, so it is trimmed first.
                    gds = gds.Trim(Chr(0))
                    '文字列を日時に変換する
                    jj1 = DateTime.ParseExact(gds, _
                                              "yyyy:MM:dd HH:mm:ss", Nothing)
                    ' A Date compared with Nothing is tested against its default value, which jj1
                    ' keeps when ParseExact throws under Resume Next, so a bad timestamp gives the
                    ' placeholder.
                    If jj1 <> Nothing Then
                        idate(i) = DateTime.Parse(jj1).ToString("yyyy.MM.dd")
                    Else
                        idate(i) = "----.--.--"
                    End If
                    Exit For
                End If
            Next
            originalBitmap.Dispose()
            ' A file without the tag leaves idate(i) as main00's ReDim left it, empty, so it
            ' becomes the placeholder here.
            If idate(i) = "" Then idate(i) = "----.--.--"
            On Error GoTo 0
        End Sub
        ''' <summary>
        ''' Same EXIF date lookup as shotdate, but it returns the full timestamp as
        ''' yyyy.MM.dd.HH.mm.ss both through ctime and as its Object result; i is not used. ctime is
        ''' not cleared on entry, so a non-empty value passed in is kept when the file has no date
        ''' tag.
        ''' </summary>
        Public Shared Function shotdate3(ByVal i As Integer, ByVal loaddirectry As String, ByRef ctime As String)
            On Error Resume Next
            Dim originalBitmap As New Bitmap(loaddirectry)
            Dim prop As PropertyItem
            Dim jj1, ss1, ff, dd As Date
            Dim gds As String
            For Each prop In originalBitmap.PropertyItems
                If prop.Id = 36867 And prop.Type = 2 Then
                    gds = Encoding.ASCII.GetString(prop.Value)
                    gds = gds.Trim(Chr(0))
                    '文字列を日時に変換する
                    jj1 = DateTime.ParseExact(gds, _
                                              "yyyy:MM:dd HH:mm:ss", Nothing)
                    If jj1 <> Nothing Then
                        ctime = DateTime.Parse(jj1).ToString("yyyy.MM.dd.HH.mm.ss")
                    Else
                        ctime = "----.--.--.--.--.--"
                    End If
                    Exit For
                End If
            Next
            originalBitmap.Dispose()
            If ctime = "" Then ctime = "----.--.--.--.--.--"
            On Error GoTo 0
            Return ctime
        End Function
        ''' <summary>
        ''' Reads the EXIF orientation tag (0x112, type 3 = SHORT) and stores it as quarter turns in
        ''' irote(i). Values 1 and 2 give 0, 5 and 6 give 1 (90°), 3 and 4 give 2 (180°), and 7 and
        ''' 8 give 3 (270°); 2, 4, 5 and 7 also mirror the image, and no flip is applied for them.
        ''' irote0(i) keeps the same number after the hyouji routines clear irote, so tateyoko2 can
        ''' still swap width and height for 1 and 3.
        ''' </summary>
        Public Shared Sub shotdate2(ByVal i As Integer, ByVal loaddirectry As String)
            ' Errors are ignored: an unreadable file still reaches the next line, leaving irote(i)
            ' at 0 and irote0(i) unchanged.
            On Error Resume Next
            Dim originalBitmap1 As New Bitmap(loaddirectry)
            Dim prop As PropertyItem
            Dim gds As String
            irote(i) = 0
            For Each prop In originalBitmap1.PropertyItems
                If prop.Id = &H112 And prop.Type = 3 Then
                    ' Only the first byte of the value is read; gds is a String, so the
                    ' comparisons below convert it back to a number.
                    gds = prop.Value(0)
                    If gds = 1 Or gds = 2 Then
                        irote(i) = 0
                        irote0(i) = irote(i)
                        Exit For
                    End If
                    If gds = 5 Or gds = 6 Then
                        irote(i) = 1
                        irote0(i) = irote(i)
                        Exit For
                    End If
                    If gds = 3 Or gds = 4 Then
                        irote(i) = 2
                        irote0(i) = irote(i)
                        Exit For
                    End If
                    If gds = 7 Or gds = 8 Then
                        irote(i) = 3
                        irote0(i) = irote(i)
                        Exit For
                    End If
                End If
            Next
            originalBitmap1.Dispose()
            On Error GoTo 0
        End Sub
        ''' <summary>
        ''' Resets every slot to empty defaults: size index 1, no quantity, no date flag, no
        ''' rotation, zero pixel size. The loop runs to items' length, so the other arrays must be
        ''' at least as long; iviewimage, iexten, ikaizoudo, imenshitsu, ibiko and ikb1 are left as
        ''' they are.
        ''' </summary>
        Public Shared Sub shokika()
            For i As Integer = 0 To items.Length - 1
                items(i) = ""
                otems(i) = ""
                iname(i) = ""
                idate(i) = ""
                imaisu(i) = 0
                isize(i) = 1
                ihizuke(i) = False
                irote(i) = 0
                irote0(i) = 0
                itolim(i) = False
                igsize(0, i) = 0
                igsize(1, i) = 0
                igsize(2, i) = 0
            Next
        End Sub
        ''' <summary>
        ''' Loads the first jj rows of Dialog5_A.ListView1 for the CD list. The arrays start with
        ''' one slot and grow by one per row, thumbnails are fitted into 200 pixels by main2_makecd,
        ''' and file sizes go to ikb1. Only .jpg, .jpeg, .bmp and .tif files are taken, and imaisu,
        ''' isize, ibiko and imenshitsu keep their previous size and contents.
        ''' </summary>
        Public Shared Sub main_CDMAKE(ByVal jj As Integer)
            rderr = 0
            cancelmodori = False
            Dim setumei As String = ""
            Dim imagefile1 As String
            Dim boo As Boolean
            Dim firstimagefile As String
            Dim fi1 As FileInfo
            Dim okb As Integer
            Dim hantei As Integer
            Dim jus As Integer
            Dim i As Integer
            Dim d88 As DialogResult

            '----------- 重要新しくしてる
            ReDim items(0)
            ReDim otems(0)
            ReDim iname(0)
            ReDim idate(0)
            ReDim ihizuke(0)
            ReDim iviewimage(0)
            ReDim irote(0)
            ReDim irote0(0)
            ReDim itolim(0)
            ReDim igsize(5, 0)
            ReDim ikb1(0)
            ReDim iexten(0)

            i = 0

            ' Without a verified code in TextBox4 matching TextBox3, more than 10 frames triggers
            ' this prompt. No limits the load to 10 frames; Yes opens Dialog9 with its other
            ' settings disabled, and the codes are checked again after it closes.
            While (Dialog9.TextBox4.Text = "" Or Dialog9.TextBox3.Text <> Dialog9.TextBox4.Text) And jj > 10

                d88 = MessageBox.Show("ライセンスコードが入力されていないか間違っています。" & vbLf & _
                                "１０コマまでの初期登録はご利用可能です。" & vbLf & _
                                "ライセンスコードを登録しますか？", "ライセンス管理", _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Exclamation)

                ' Answering No caps jj at 10 for the whole run, including the page count and the
                ' progress percentage below.
                If d88 = DialogResult.No Then
                    jj = 10
                    Exit While
                Else
                    Dialog9.GroupBox1.Enabled = False
                    Dialog9.GroupBox2.Enabled = False
                    Dialog9.GroupBox3.Enabled = False
                    Dialog9.GroupBox4.Enabled = False
                    Dialog9.GroupBox6.Enabled = False
                    Dialog9.GroupBox7.Enabled = False
                    Dialog9.CheckBox3.Enabled = False
                    Dialog9.CheckBox4.Enabled = False
                    Dialog9.CheckBox8.Enabled = False
                    Dialog9.ShowDialog()
                    Dialog9.GroupBox1.Enabled = True
                    Dialog9.GroupBox2.Enabled = True
                    Dialog9.GroupBox3.Enabled = True
                    Dialog9.GroupBox4.Enabled = True
                    Dialog9.GroupBox6.Enabled = True
                    Dialog9.GroupBox7.Enabled = True
                    Dialog9.CheckBox3.Enabled = True
                    Dialog9.CheckBox4.Enabled = True
                    Dialog9.CheckBox8.Enabled = True
                End If


            End While
            Form7.Label3.Text = "ＣＤ画像登録中です。メディアを抜かないでください。"
            Form7.Height = 250
            Form7.Button1.Text = "取込中止"
            Form7.Text = "ＣＤ画像登録中。"
            Application.DoEvents()
            Form7.StartPosition = FormStartPosition.CenterScreen
            Form7.Show()
            Form7.BringToFront()
            Application.DoEvents()
            i = 0
            okb = 0

            ' Page count rounded up, as in main00.
            jus = Fix(jj / 10)
            If jus < jj / 10 Then
                jus = jus + 1
            End If
            i = 0

            For inn = 0 To jj - 1
                ' Growth by one slot: i counts completed iterations and so equals inn, and each
                ' array is extended to index i before frame inn is written. ReDim Preserve may
                ' change only the last dimension, which is why igsize keeps its first bound of 5.
                If UBound(items) < inn Then
                    ReDim Preserve items(0 To i)
                    ReDim Preserve otems(0 To i)
                    ReDim Preserve iname(0 To i)
                    ReDim Preserve idate(0 To i)
                    ReDim Preserve ihizuke(0 To i)
                    ReDim Preserve iviewimage(0 To i)
                    ReDim Preserve irote(0 To i)
                    ReDim Preserve irote0(0 To i)
                    ReDim Preserve itolim(0 To i)
                    ReDim Preserve igsize(5, 0 To i)
                    ReDim Preserve ikb1(0 To i)
                    ReDim Preserve iexten(0 To i)
                End If

                ' The row is taken by i, which equals inn on every iteration.
                imagefile1 = Dialog5_A.ListView1.Items(i).SubItems(4).Text

                If System.IO.File.Exists(imagefile1) Then
                    fi1 = New FileInfo(imagefile1)
                    setumei = fi1.Extension.ToLower
                    ' Other existing files leave the new slot at its default values and do not
                    ' advance Dialog1.kazu.
                    If fi1.Extension.ToLower = ".jpg" Or fi1.Extension.ToLower = ".jpeg" Or fi1.Extension.ToLower = ".bmp" Or fi1.Extension.ToLower = ".tif" Then
                        ikb1(inn) = fi1.Length 'ファイルサイズの取得
                        otems(inn) = imagefile1
                        items(inn) = imagefile1
                        firstimagefile = items(inn)
                        iname(inn) = fi1.Name
                        If setumei = ".bmp" Or setumei = ".tif" Then
                            idate(inn) = "----.--.--"
                        Else
                            shotdate(inn, firstimagefile)
                        End If
                        ' hizukeboo values other than 1 and 2 leave boo as it was, so the frame
                        ' inherits the previous frame's date flag (False for the first frame).
                        If hizukeboo = 1 Then
                            boo = True : End If
                        If hizukeboo = 2 Then
                            boo = False
                        End If
                        ihizuke(inn) = boo
                        iexten(inn) = 1
                        shotdate2(inn, firstimagefile)
                        itolim(inn) = False

                        ' Once set, this handler stays active for the rest of this call, including
                        ' later rows; an error jumps to err, which blanks the frame and resumes at
                        ' retry to update the progress.
                        On Error GoTo err
                        ' 200 is the side of the square box the CD thumbnail is fitted into;
                        ' main2_makecd substitutes the error image itself when the file cannot be
                        ' read.
                        main2_makecd(inn, items(inn), 200)
retry:
                        hantei = CType(((inn / jj) * 100), Integer)
                        If hantei > 100 Then hantei = 100
                        Application.DoEvents()
                        Form7.ProgressBar1.Value = hantei
                        Form7.Label1.Text = hantei.ToString & "%"
                        Form7.Label2.Text = inn.ToString & "/" & jj.ToString
                        Application.DoEvents()
                        Dialog1.lastdir = fi1.DirectoryName
                        ' kazu counts the rows handled so far, so later paging covers every CD
                        ' frame.
                        Dialog1.kazu = inn + 1
                    End If
                Else
                    ' A missing file leaves a blank frame with irote 1, no path and no thumbnail.
                    ihizuke(inn) = False
                    irote(inn) = 1
                    itolim(inn) = False
                    items(inn) = ""
                    iviewimage(inn) = Nothing
                End If

                If Form7.DialogResult = Windows.Forms.DialogResult.Cancel Then

                    Dim result As DialogResult = MessageBox.Show("ＣＤ書込を中止しますか？", "ＣＤ書込中止確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

                    If result = DialogResult.Yes Then
                        ' cancelmodori tells the caller the user stopped the CD load; the arrays
                        ' keep only the frames read so far.
                        cancelmodori = True
                        Form7.Close()
                        GoTo aa1
                    Else
                        Form7.DialogResult = DialogResult.None
                    End If
                End If
                i = i + 1
                ' Normal path: jumps to the Next, so the err block runs only when the handler
                ' sends control there.
                GoTo 1000
err:
                ihizuke(inn) = False
                otems(inn) = "error"
                irote(inn) = 1
                itolim(inn) = False
                items(inn) = ""
                iviewimage(inn) = Nothing

                ' Resume clears the error state and carries on at the progress update for the same
                ' frame, so a failed row still advances the bar and kazu.
                Resume retry

1000:
            Next

            ' Normal finish: Form7 closes, Dialog5_A is minimised and tochukajo is cleared.
            Form7.Close()
            Dialog5_A.WindowState = FormWindowState.Minimized
            tochukajo = False
            GoTo owari
' Cancel exit: Dialog5_A's buttons and drag-and-drop are enabled again and tochukajo records the
' early stop.
aa1:
            Dialog5_A.Button1.Enabled = True
            Dialog5_A.Button2.Enabled = True
            Dialog5_A.Button3.Enabled = True
            Dialog5_A.Button4.Enabled = True
            Dialog5_A.Button6.Enabled = True
            Dialog5_A.Button8.Enabled = True
            Dialog5_A.OK_Button.Enabled = True
            Dialog5_A.Cancel_Button.Enabled = True
            Dialog5_A.AllowDrop = True
            Form7.Close()
            Form7.StartPosition = FormStartPosition.CenterScreen

            tochukajo = True
' Common exit: error handling is switched off and Form7's caption and button text are restored for
' its next use.
owari:
            On Error GoTo 0
            Form7.Text = "しばらくお待ちください。"
            Form7.Button1.Text = "中止"
        End Sub
    End Class
End Module
