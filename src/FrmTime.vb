' Edits the timed-task schedule kept in the XML file at TaskTimesXMLPath. Loading the form fills
' the task list and option controls from that file, and the save button writes them back and then
' restarts the main form's task timer. SaveToXML turns that timer off before rewriting the file,
' so Button2_Click reads the timer's state first. It then re-enables the timer when CheckBox1 is
' checked or the timer was already running. Each list item keeps its file path in Tag, and that is
' what the save writes as TaskFilePath.
Imports System.Xml

Public Class FrmTime

    Private Sub FrmTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ListView1.SmallImageList = FrmMain.Img_ListView
        ' Shows the saved schedule, so that saving again keeps it. Parts the file lacks keep the
        ' designer's values.
        On Error Resume Next
        ' With Resume Next, a missing file or element only skips the failing statement, so the
        ' other controls still load.
        Dim XmlDoc As New XmlDocument
        XmlDoc.Load(TaskTimesXMLPath)
        Dim Node As XmlNode
        For Each Node In XmlDoc.SelectNodes("Root/Task")
            ' Items are keyed by file path and use image 5. The path also goes into Tag because
            ' SaveToXML reads it back from there, not from the key.
            Me.ListView1.Items.Add(Node("TaskFilePath").InnerText, Node("TaskName").InnerText, 5).Tag = Node("TaskFilePath").InnerText
        Next
        ' The stored text is "True" or "False" and is converted implicitly back to Checked.
        TimesRun.Checked = XmlDoc.SelectSingleNode("Root/TimesRun").InnerText
        IFReturn.Checked = XmlDoc.SelectSingleNode("Root/IFReturn").InnerText
        IfShowDown.Checked = XmlDoc.SelectSingleNode("Root/IfShowDown").InnerText
        ' The day was saved as a long-date string with no time part; hours, minutes and seconds
        ' come from their own elements.
        DateTime_Day.Value = XmlDoc.SelectSingleNode("Root/DateTime_Day").InnerText
        DateTime_Hours.Value = XmlDoc.SelectSingleNode("Root/DateTime_Hours").InnerText
        DateTime_Minutes.Value = XmlDoc.SelectSingleNode("Root/DateTime_Minutes").InnerText
        DateTime_Seconds.Value = XmlDoc.SelectSingleNode("Root/DateTime_Seconds").InnerText
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Read before SaveToXML, which switches the timer off.
        Dim TimerOn As Boolean = FrmMain.Timer_TaskTime.Enabled
        SaveToXML()
        FrmMain.TimeTaskNum = 0
        FrmMain.Timer_TaskTime.Enabled = CheckBox1.Checked Or TimerOn '确定保存后立即启动定时器，已在运行的定时器照常运行
    End Sub

    ''' <summary>
    ''' Rewrites the Root element of the existing file at TaskTimesXMLPath from the form. The file
    ''' must already exist and hold a Root element; else the error is shown and the form stays open.
    ''' </summary>
    Private Sub SaveToXML()
        On Error GoTo SaveError
        ' The timer is stopped before the file is rewritten; Button2_Click decides whether to
        ' restart it.
        If FrmMain.Timer_TaskTime.Enabled Then
            FrmMain.Timer_TaskTime.Enabled = False
        End If
        Dim XmlDoc As New XmlDocument '创建xmldocument对像 用于操作xml
        XmlDoc.Load(TaskTimesXMLPath) '加载xml文件
        Dim Parent As XmlElement '父节点
        Dim Node As XmlElement '任务节点
        Dim XML_DateTime_Day As XmlElement '日期
        Dim XML_DateTime_Hours As XmlElement '小时
        Dim XML_DateTime_Minutes As XmlElement '分钟
        Dim XML_DateTime_Seconds As XmlElement '秒
        Dim XML_IFReturn As XmlElement '逐一运行定时任务
        Dim XML_IfShowDown As XmlElement '完成所有程序后自动关机
        Dim XML_TimesRun As XmlElement '定时器定时
        Parent = XmlDoc.SelectSingleNode("Root")
        ' RemoveAll drops Root's children and its attributes, so the file keeps only what the form
        ' writes below.
        Parent.RemoveAll() '先移除所有子节点 
        XML_TimesRun = XmlDoc.CreateElement("TimesRun")
        XML_TimesRun.InnerText = TimesRun.Checked

        XML_IFReturn = XmlDoc.CreateElement("IFReturn")
        XML_IFReturn.InnerText = IFReturn.Checked

        XML_IfShowDown = XmlDoc.CreateElement("IfShowDown")
        XML_IfShowDown.InnerText = IfShowDown.Checked

        XML_DateTime_Day = XmlDoc.CreateElement("DateTime_Day")
        XML_DateTime_Day.InnerText = FormatDateTime(DateTime_Day.Value, DateFormat.LongDate)
        XML_DateTime_Hours = XmlDoc.CreateElement("DateTime_Hours")
        XML_DateTime_Hours.InnerText = DateTime_Hours.Value
        XML_DateTime_Minutes = XmlDoc.CreateElement("DateTime_Minutes")
        XML_DateTime_Minutes.InnerText = DateTime_Minutes.Value
        XML_DateTime_Seconds = XmlDoc.CreateElement("DateTime_Seconds")
        XML_DateTime_Seconds.InnerText = DateTime_Seconds.Value
        ' Settings come first and Task elements after them. FrmTime_Load finds both by path, so
        ' reading does not rely on this order.
        Parent.AppendChild(XML_TimesRun)
        Parent.AppendChild(XML_IFReturn)
        Parent.AppendChild(XML_IfShowDown)
        Parent.AppendChild(XML_DateTime_Day)
        Parent.AppendChild(XML_DateTime_Hours)
        Parent.AppendChild(XML_DateTime_Minutes)
        Parent.AppendChild(XML_DateTime_Seconds)

        Dim i As Short

        For i = 0 To Me.ListView1.Items.Count - 1 '任务节点
            Node = XmlDoc.CreateElement("Task")
            Dim TaskName As XmlElement
            Dim TaskFilePath As XmlElement
            TaskName = XmlDoc.CreateElement("TaskName")
            TaskName.InnerText = Me.ListView1.Items(i).Text
            TaskFilePath = XmlDoc.CreateElement("TaskFilePath")
            TaskFilePath.InnerText = Me.ListView1.Items(i).Tag
            Node.AppendChild(TaskName)
            Node.AppendChild(TaskFilePath)
            Parent.AppendChild(Node)
        Next i
        XmlDoc.AppendChild(Parent)
        XmlDoc.Save(TaskTimesXMLPath) '保存
        XmlDoc = Nothing
        Me.Close()
        ' The form is already closed when this message box appears.
        MessageBox.Show("信息保存成功" & vbCrLf & "任务定时器已经在运行!", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Exit Sub
SaveError:
        MessageBox.Show(Err.Description, "信息保存出错", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
