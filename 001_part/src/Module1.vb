' Holds the program's shared state as module-level fields and starts the program. Main sets up the
' main window and makes sure the data folder exists through CreateFile. On a run where the user
' database is not yet in that folder, it copies the database there and hides the folder, then runs
' the main window. strCon points at that copied database, while strCon_sjk points at the one
' beside the executable. The other fields hold patient, diagnosis, term and flag values that any
' code in the program can read and set, so they keep their values for the whole run.
Imports System.IO
Module Module1
    Public IdCardNumber As String
    Public DoctorName As String
    Public GeneralInfoName As String = ""
    Public GeneralInfoGender As String = ""
    Public GeneralInfoAge As String = ""
    Public GeneralInfoContact As String = ""
    Public GeneralInfoTitle As String = ""
    Public SavedLocation As System.Drawing.Point
    ''' <summary>
    ''' The scores are kept as text, starting at "0", not as numbers.
    ''' </summary>
    Public ExteriorScore As String = "0"
    Public InteriorScore As String = "0"
    Public QiXueScore As String = "0"
    Public ZhengQiScore As String = "0"
    Public WesternDrugPrescription As String = ""
    Public DiagnosisNote As String = ""
    Public DiseaseCategoryCode As Integer = 0
    Public HasHerbalFormula As String = "no"
    Public DiagnosisYears As Integer
    Public DiseaseDuration As Integer
    Public SyndromeNameFirst As String = ""
    Public SyndromeNameSecond As String = ""
    Public TreatmentEffectCode As Integer = 0
    Public xt_Color As Integer = 0
    ''' <summary>
    ''' Integer literals assigned to String fields are converted when the module initializes, so
    ''' MainDiseaseIndex starts as "0" and DataPathCode as "30".
    ''' </summary>
    Public MainDiseaseIndex As String = 0
    Public DataPathCode As String = 30
    Public UsageFlag As String = 0
    Public UsageFlagSystem As String = 0
    Public SecretTokenA As String = "YOUR_SECRET_TOKEN"
    ''' <summary>
    ''' Date.Today is turned into text once, at module initialization, in the current culture's
    ''' format, so mytim keeps the start date even if the program runs past midnight.
    ''' </summary>
    Public mytim As String = Date.Today
    Public LoginStatus As String = ""
    Public HasEmergencyHerbs As String = "no"
    Public content As String
    ''' <summary>
    ''' StartupPath is read once, when the module is first touched. The database is norrino.dll beside
    ''' the executable.
    ''' </summary>
    Public strCon_sjk As String = " Provider = Microsoft.Jet.OLEDB.4.0; Data Source =" + Application.StartupPath() + "/norrino.dll"
    Public index As Integer = 60
    ''' <summary>
    ''' This path is the copy that Main places in the data folder, so a connection built from strCon
    ''' finds the file only after Main has copied it.
    ''' </summary>
    Public strCon As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\中医疾病辨治系统\userdata.dll"

    Public EncryptionKey As String = "YOUR_ENCRYPTION_KEY"
    Public WesternDiseaseCode As String = "xyjb"
    Public TcmDiseaseCode As String = "zyjb"
    Public DiseaseNameCode As String = "xyjbmc"
    Public ExamCode As String = "hzjc"
    Public InternalMedicineCode As String = "nkjb"
    Public GynecologyCode As String = "fkjb"
    Public Gender As String = ""
    Public maix As String = ""
    Public maix1 As String = ""
    Public zuid As Integer = 0
    Public zdid123 As Integer = 0

    ''' <summary>
    ''' These fields hold fixed one- and two-character text fragments. Because they are fields
    ''' rather than constants, they can be reassigned at run time.
    ''' </summary>
    Public tongluo As String = "络"
    Public xtongluo As String = "辛"
    Public tongluo_yu As String = "瘀"
    Public tongluo_zu As String = "阻"
    Public tongluo_zhi As String = "滞"


    Public weng As String = "温"
    Public HotTerm As String = "热"
    Public TonifyTerm As String = "补"
    Public BenefitTerm As String = "益"
    Public yangg As String = "养"
    Public NourishYinTerm As String = "滋"
    Public ColdTerm As String = "寒"
    Public niang As String = "凉"
    Public qingre As String = "清热"
    Public WaterTerm As String = "水"
    Public tan As String = "痰"

    Public fong As String = "风"
    Public ClearTerm As String = "清"
    Public DampTerm As String = "湿"
    Public ReleaseTerm As String = "疏"
    Public jing As String = "津"
    Public DiureticTerm As String = "利"
    Public biao As String = "表"
    Public WindHeatTerm As String = "风热"

    Public FoodTerm As String = "食"
    Public AccumulationTerm As String = "积"
    Public pin As String = "平"
    Public PhysicalSignsRecord As String
    ''' <summary>
    ''' Module fields are initialized in declaration order, so EncryptionKey, declared earlier,
    ''' already holds its value when wrapper is built. Moving this line above EncryptionKey would
    ''' pass Nothing instead.
    ''' </summary>
    Public wrapper As New Simple3Des(EncryptionKey)
    Public ThemeLabel As String = "毒"
    Public ClinicalSyndromeNote As String = ""
    Public DiseaseDurationNote As String = ""
    Public WesternDiseaseName As String = ""
    Public TcmDiseaseName As String = ""
    Public PresentIllnessHistory As String
    Public PresentIllnessPart1 As String
    Public PresentIllnessPart2 As String
    Public xingw As String = "辛"
    Public ganw As String = "甘"
    Public suanw As String = "酸"
    Public BitterTaste As String = "苦"
    Public SaltyTaste As String = "咸"
    Public danw As String = "淡"


    Public SystemTitle As String = "中医疾病辨治(辅助)系统"


    Public WesternDiseaseFlag As String = "1"


    ''' <summary>
    ''' All of these flags start at 0 and can be read from any code in the program. Nothing in this
    ''' module resets them, so a value set for one case stays until other code changes it.
    ''' </summary>
    Public by_fong123 As Integer = 0
    Public ColdExteriorFlag As Integer = 0
    Public SummerHeatFlag As Integer = 0
    Public DampExteriorFlag As Integer = 0
    Public DrynessFlag As Integer = 0
    Public HeatFlag As Integer = 0
    Public FireFlag As Integer = 0
    Public ToxinFlag As Integer = 0
    Public by_tang123 As Integer = 0
    Public BloodStasisFlag As Integer = 0
    Public QiDeficiencyFlag As Integer = 0
    Public by_sizhi123 As Integer = 0
    Public by_suiyin123 As Integer = 0


    Public QiTypeFlag As Integer = 0
    Public BloodTypeFlag As Integer = 0
    Public xui_ying123 As Integer = 0
    Public xui_yang123 As Integer = 0
    Public xui_jing123 As Integer = 0
    Public JinTypeFlag As Integer = 0


    Public OrganSurfaceFlag As Integer = 0
    Public bw_luiz123 As Integer = 0
    Public OrganBbblFlag As Integer = 0
    Public bw_xing123 As Integer = 0
    Public LiverFlag As Integer = 0
    Public SpleenFlag As Integer = 0
    Public LungFlag As Integer = 0
    Public bw_sheng123 As Integer = 0
    Public bw_xiaocang123 As Integer = 0
    Public bw_dang123 As Integer = 0
    Public StomachFlag As Integer = 0
    Public bw_dacang123 As Integer = 0
    Public bw_pangguang123 As Integer = 0
    Public UterusFlag As Integer = 0
    Public bw_sangj123 As Integer = 0
    Public MiddleBurnerFlag As Integer = 0
    Public LowerBurnerFlag As Integer = 0
    Public bw_sanj123 As Integer = 0


    Public ColdPatternFlag As Integer = 0
    Public HeatPatternFlag As Integer = 0
    Public DeficiencyPatternFlag As Integer = 0
    Public by_cong123 As Integer = 0
    Public ExcessFlag As Integer = 0
    Public bx_hanrejaza123 As Integer = 0
    Public RealPatternFlag As Integer = 0


    Public AttachmentName As String = ""
    Public DiseaseTreatment As String = ""


    Public ZhongyiConsult As String = ""
    Public UserCode As String = ""
    Public UserName As String = ""
    Public AttachmentId As String = 0
    Public ImageData() As Byte


    ''' <summary>
    ''' After Main, FolderStatus reads "yes" on a run that created the folder and keeps "0ff" on a
    ''' run where the folder already existed.
    ''' </summary>
    Public FolderStatus As String = "0ff"
    Public PrescriptionRecord As String = ""
    ''' <summary>
    ''' Never throws. The result is a status message or the exception text, and FolderStatus becomes
    ''' "yes" only when this call creates the folder.
    ''' </summary>
    Function CreateFile(ByVal path As String, ByVal IsDirectorySecurity As Boolean) As String
        Try
            If Not Directory.Exists(path) Then
                ' CreateDirectory also creates any missing parent folders. If it throws,
                ' FolderStatus is left unchanged, because the assignment comes after it.
                Directory.CreateDirectory(path)
                FolderStatus = "yes"
                Return "创建文件夹成功"
            Else
                Return "文件夹已经存在"
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Asks for the smallest working set, as the windows do after heavy work. Only Windows sets it:
    ''' Mono throws there, and the program goes on without it.
    ''' </summary>
    Sub TrimWorkingSet(ByVal p As Process)
        Try
            ' Only Win32Exception is caught, so an exception of any other type still reaches the
            ' caller.
            p.MinWorkingSet = New IntPtr(5)
        Catch ex As System.ComponentModel.Win32Exception
        End Try
    End Sub
    ''' <summary>
    ''' Start-up order matters. The data folder is prepared before the main window opens, and the
    ''' user database is copied only when it is not already in the folder. An existing copy is
    ''' therefore never overwritten.
    ''' </summary>
    Sub Main()
        ' Touching MDIParent1 here creates its default instance, the same one Application.Run
        ' shows later, so this display setting is still in place when the window opens.
        MDIParent1.更新ToolStripMenuItem.DisplayStyle = ToolStripItemDisplayStyle.Text
        Dim instance As Process = Process.GetCurrentProcess()
        ' booo is used only when the folder still does not exist afterwards, which means
        ' CreateFile failed and booo holds the exception text. On a normal run, the success or
        ' already-exists message is discarded.
        Dim booo As String = CreateFile("C:\中医疾病辨治系统", True)
        If Not Directory.Exists("C:\中医疾病辨治系统") Then
            MessageBox.Show(booo, SystemTitle)
            ' Returning from Main ends the program before any window is shown.
            Return
        End If
        ' The copy runs whenever userdata.dll is not yet in the folder, so a copy that failed on
        ' an earlier run is tried again.
        If Not File.Exists("C:\中医疾病辨治系统\userdata.dll") Then
            ' If userdata.dll is absent beside the executable, FileCopy throws here, the message
            ' is shown and Application.Run is never reached.
            Try
                FileCopy(Application.StartupPath + "/userdata.dll", "C:\中医疾病辨治系统\userdata.dll")
            Catch ex As Exception
                MessageBox.Show(ex.Message, SystemTitle)
                Return
            End Try
            Dim dirinfo As New DirectoryInfo("C:\中医疾病辨治系统")
            ' Assigning Attributes replaces all existing attribute flags with Hidden alone rather
            ' than adding Hidden to them. This happens only on a run that copies the database.
            dirinfo.Attributes = FileAttributes.Hidden '将目录属性设置成隐藏
            dirinfo.Create()
        End If
        ' Application.Run blocks until the main window closes, and the program ends when Main
        ' returns after that.
        Application.Run(MDIParent1)
    End Sub
End Module
