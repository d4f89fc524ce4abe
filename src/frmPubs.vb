''' <summary>
''' A form that shows one publication at a time as a picture box raised above the others, with a
''' title label and a details text box. On load it shows a fixed default entry. displayDetails
''' replaces it with one of ten entries, chosen by the last digit of today's day of the month, so
''' the entry shown changes from day to day. Each branch raises its own picture box, sets how that
''' picture is scaled, and overwrites both the title and the details text.
''' </summary>
Friend Class frmPubs

    Dim addadPubs As Short = 1

    Private Sub frmPubs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Raising PictureBox1 is what makes it the visible image when the form first appears. Any
        ' later call to displayDetails raises a different picture box over it.
        PictureBox1.BringToFront()
        lblTitrePubl.Text = "المرجع - كساندر"
        ' The details box gets a multi-line description built from vbCrLf breaks, and doubled
        ' breaks leave blank lines between groups. The text is assigned whole, so anything already
        ' in the box is replaced.
        tbxDetails.Text = "كافة أحكام التمييز + أحكام متفرقة" & vbCrLf & vbCrLf & _
           "16433 إجتهادا منذ سنة 1993 " & vbCrLf & vbCrLf & _
            "تحديث عبر الإنترنت كل أسبوع" & vbCrLf & vbCrLf & _
            "تلخيص الحكم + نص كامل" & vbCrLf & vbCrLf & vbCrLf & _
            "+  في النسخة الورقية:" & vbCrLf & _
            "      مقالات حقوقية" & vbCrLf & _
            "      فهرسة شهرية للجريدة الرسمية" & vbCrLf & _
            "      موسوعة الشأن العام 93-03"
    End Sub

    Public Sub displayDetails()
        Dim addad As Integer, date_addad As String
        ' Day is the day of the month, from 1 to 31, so its last digit can be any of 0 to 9.
        addad = DateTime.Today.Day
        ' Right keeps only the final character of the day number. For example, day 27 gives "27"
        ' and then "7", while day 3 gives "3". Single-digit days are unchanged.
        date_addad = Microsoft.VisualBasic.Right(addad.ToString, 1)

        ' The selector is a one-character String but the Case values are Integer literals. Each
        ' comparison therefore converts the string to a number, so "7" matches Case 7. Every digit
        ' from 0 to 9 has a branch, so some branch always runs.
        Select Case date_addad
            ' Days 1, 11, 21 and 31 land here. Stretching makes the image fill the picture box
            ' whatever its own proportions.
            Case 1
                PictureBox3.BringToFront()
                PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "فهرس إجتهادات المحاكم"
                tbxDetails.Text = "فهرس موحد لست مجموعات قانونية: " & vbCrLf & _
                "        النشرة القضائية" & vbCrLf & _
                "        العدل" & vbCrLf & _
                "        حاتم" & vbCrLf & _
                "        باز" & vbCrLf & _
                "        القرارات الكبرى" & vbCrLf & _
                "        المرجع-كساندر" & vbCrLf & vbCrLf & vbCrLf & _
                "99633 حكما" & vbCrLf & vbCrLf & _
                "886 موضوعا"
            ' Days 2, 12 and 22 select this entry.
            Case 2
                PictureBox10.BringToFront()
                PictureBox10.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "أحكام في التمييز"
                tbxDetails.Text = "بحث حرفي (word search) " & _
                                      vbCrLf & vbCrLf & "3350 حكما من 1950 لغاية 1992"
            Case 3
                PictureBox11.BringToFront()
                PictureBox11.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "فهرس التشريع اللبناني"
                tbxDetails.Text = "الفهرس الموضوعي لمواد التشريع اللبناني" & vbCrLf & vbCrLf & _
                          "فهرسة مواد القوانين الهامة مع النص الكامل لكل مادة" & vbCrLf & vbCrLf & _
                        "تحديث دوري عبر الإنترنت"
            Case 4
                PictureBox7.BringToFront()
                PictureBox7.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "فهرس المؤلفات القانونية"
                tbxDetails.Text = " فهرس موحد للكتب والمقالات والتعليقات والاطروحات" & vbCrLf & vbCrLf & _
        "955 مؤلفا" & vbCrLf & vbCrLf & _
        "580 موضوعاً رئيسياً" & vbCrLf & vbCrLf & _
        "2454 موضوعاً فرعياً" & vbCrLf & vbCrLf & _
        "3311 مصدراً" & vbCrLf & vbCrLf & _
        "13500 احالة"
            Case 5
                PictureBox9.BringToFront()
                PictureBox9.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "الموضوعي"
                tbxDetails.Text = "بحث موحّد حسب الموضوع" & vbCrLf & vbCrLf & _
        "في المرجع-كساندر وفهرس اجتهادات المحاكم وفهرس المؤلفات وفهرس التشريع" & vbCrLf & vbCrLf & _
        "إمكانية طباعة الحكم" & vbCrLf & vbCrLf & _
        "Forward - Back capability"
            Case 6
                PictureBox6.BringToFront()
                PictureBox6.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "الموادي"
                tbxDetails.Text = "بحث حسب رقم المادة " & vbCrLf & _
        "في نصوص المرجع-كساندر وفهرس اجتهادات المحاكم واحكام في التمييز" & vbCrLf & vbCrLf & _
        "إمكانية طباعة الحكم" & vbCrLf & vbCrLf & _
        "Forward - Back capability"
            Case 7
                PictureBox5.BringToFront()
                ' This is the only branch that centres its image at original size instead of
                ' stretching it. A picture larger than the box is clipped at the edges.
                PictureBox5.SizeMode = PictureBoxSizeMode.CenterImage
                lblTitrePubl.Text = "الحرفي"
                tbxDetails.Text = "محرّك بحث باللغة العربية" & vbCrLf & "(search engine)" & vbCrLf & vbCrLf & _
        "بحث حرفي (word search) " & vbCrLf & _
        "في نصوص المرجع-كساندر وفهرس اجتهادات المحاكم واحكام في التمييز" & vbCrLf & vbCrLf & _
        "إمكانية طباعة الحكم" & vbCrLf & vbCrLf & _
        "Forward - Back capability"
            Case 8
                PictureBox12.BringToFront()
                PictureBox12.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "روح القانون"
                tbxDetails.Text = "النقاط القانونية البارزة" & vbCrLf & _
                                        "في شكل سؤال وجواب " & vbCrLf & vbCrLf & _
                                        "مع تعليقات المشتركين حول النقاط القانونية" & vbCrLf & _
                                         "ومع إضافات دوريّة"
            ' Days 9, 19 and 29 select this entry.
            Case 9
                PictureBox13.BringToFront()
                PictureBox13.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "المفتّش في المهل القانونية"
                tbxDetails.Text = "أداة سريعة لمعرفة المهل" & vbCrLf & _
                                       "في التشريع والإجتهاد " & vbCrLf & vbCrLf & _
                                        "مع إضافات دوريّة"
            ' A last digit of 0 comes only from days 10, 20 and 30. So this entry appears three
            ' times a month, while digits 1 and 2 appear up to four times.
            Case 0
                PictureBox14.BringToFront()
                PictureBox14.SizeMode = PictureBoxSizeMode.StretchImage
                lblTitrePubl.Text = "فهرس الإجتهادات الإدارية"
                tbxDetails.Text = "فهرس موحّد للأحكام الإدارية" & vbCrLf & _
                                         "بحسب المواضيع " & vbCrLf & vbCrLf & _
                                          "مع تحديث سنوي"
        End Select
    End Sub

End Class
