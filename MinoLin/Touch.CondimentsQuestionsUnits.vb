' Keeps the `condi`, `questions`, `QUESTIONCHOICES` and `unitofsale` tables on the module's
' connection m_conn in step with incoming DataRows. Each region has an Init sub that builds
' parameterised commands once and stores them in module fields. Its Process functions refill those
' commands' parameters from one row and execute them, so the matching Init must run first, because
' the command fields start as Nothing. A keyed row is counted with COUNT(*), then updated when the
' count is above zero or inserted otherwise, with every failure logged and reported as False.
' Question choices, and optionally units, are cleared with an unconditional DELETE before being
' reloaded.
Imports System.Data.OleDb
Imports System.Math
Imports MinoLin.Toucher_Tables
Imports MinoLin.Product_Tables
Imports MinoLin.General
Imports MinoLin.INI_Data_objects

Partial Module Touch

#Region "Condiment database"
  
  ''' <summary>
  ''' Shared condiment commands, created by Init_Condiment_commands and reused by every
  ''' Process_Condiment_Record call; each call overwrites the same parameter values, so calls must
  ''' not run concurrently.
  ''' </summary>
  Private cmdCondimentFind As OleDbCommand
  Private cmdCondimentInsert As OleDbCommand
  Private cmdCondimentUpdate As OleDbCommand
  Private cmdCondimentDelete As OleDbCommand

  ''' <summary>
  ''' Builds the condiment commands on m_conn and must run before Process_Condiment_Record; calling
  ''' it again replaces the fields with freshly built commands.
  ''' </summary>
  Private Sub Init_Condiment_commands()

    ' command to delete condiment
    cmdCondimentDelete = New OleDbCommand("DELETE FROM `condi` WHERE `number`=?", m_conn)
    cmdCondimentDelete.Parameters.Add("number", OleDbType.Numeric)
    ' --------------------------------------------------------------------------------------
    ' See if a row exists
    ' --------------------------------------------------------------------------------------
    cmdCondimentFind = New OleDbCommand("SELECT COUNT(*) FROM `condi` WHERE `number`=?", m_conn)
    ' The find keys on `number` alone, and Process_Condiment_Record reads its COUNT(*) result to
    ' choose between update and insert.
    cmdCondimentFind.Parameters.Add("number", OleDbType.Numeric)
    ' --------------------------------------------------------------------------------------
    ' Update a row in the table
    ' --------------------------------------------------------------------------------------
    cmdCondimentUpdate = New OleDbCommand("UPDATE `condi` SET `title`=?, `option1`=?, `option2`=?, " +
                              "`option3`=?, `option4`=?, `option5`=?, `option6`=?, `option7`=?, " +
                              "`option8`=?, `option9`=?, `option10`=?, `option11`=?, `option12`=?, " +
                              "`option13`=?, `option14`=?, `option15`=?, `option16`=?, `compulsory`=? " +
                              "WHERE `number`=?", m_conn)
    ' OleDb fills ? placeholders by position, not by name, so these Add calls must follow the SET
    ' list and then the WHERE key exactly; the names only serve the Parameters("...") lookups.
    ' Title and the sixteen options are Char with size 0, so no length is fixed here.
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "title", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option1", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option1", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option2", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option2", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option3", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option3", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option4", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option4", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option5", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option5", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option6", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option6", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option7", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option7", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option8", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option8", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option9", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option9", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option10", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option10", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option11", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option11", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option12", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option12", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option13", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option13", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option14", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option14", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option15", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option15", DataRowVersion.Current, False, Nothing))
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("option16", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option16", DataRowVersion.Current, False, Nothing))
    ' compulsory is bound as Boolean and receives the DataRow value without conversion.
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("compulsory", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "compulsory", DataRowVersion.Current, False, Nothing))
    ' The key is added last because it fills the WHERE placeholder; precision 6 with scale 0
    ' declares whole numbers of up to six digits, e.g. 123456.
    cmdCondimentUpdate.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(6), Byte.MinValue, "number", DataRowVersion.Current, False, Nothing))
    ' --------------------------------------------------------------------------------------
    ' Insert a row into the condiment file
    ' --------------------------------------------------------------------------------------
    cmdCondimentInsert = New OleDbCommand("INSERT INTO `condi` (`number`, `title`, `option1`, `option2`, `option3`, `option4`, `option5`, `option6`, `option7`, `option8`, `option9`, `option10`, `option11`, `option12`, `option13`, `option14`, `option15`, `option16`, `compulsory`) " +
                               "VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
    ' set the column type details
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(6), Byte.MinValue, "number", DataRowVersion.Current, False, Nothing))
    ' The insert puts `number` first, so these parameters follow the column list number, title,
    ' option1 to option16, compulsory; reordering either side shifts every value into the wrong
    ' column.
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "title", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option1", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option1", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option2", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option2", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option3", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option3", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option4", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option4", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option5", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option5", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option6", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option6", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option7", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option7", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option8", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option8", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option9", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option9", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option10", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option10", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option11", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option11", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option12", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option12", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option13", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option13", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option14", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option14", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option15", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option15", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("option16", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "option16", DataRowVersion.Current, False, Nothing))
    cmdCondimentInsert.Parameters.Add(New OleDbParameter("compulsory", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "compulsory", DataRowVersion.Current, False, Nothing))
  End Sub

  ''' <summary>
  ''' Writes one Touch_Condiment row, matched on its number: update when found, else insert. Each
  ''' write is tried up to 20 times. Returns False after logging a failed find or write.
  ''' </summary>
  Public Function Process_Condiment_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
    ' Holds the COUNT(*) result; ExecuteScalar returns an Object, which is converted implicitly on
    ' assignment.
    Dim cnt As Integer
    ' Counts down once per failed attempt and is never reset inside the call; a call only ever
    ' takes one branch, so the counter belongs to that single write.
    Dim retries As Integer = 20

    ' This assignment sits outside the Try, so an exception while reading the Number column
    ' reaches the caller instead of returning False.
    cmdCondimentFind.Parameters("number").Value = dr("Number")
    Try
      ' The find is not retried: any exception here is logged and ends the call with False before
      ' any write is attempted.
      cnt = cmdCondimentFind.ExecuteScalar()
    Catch ex As Exception
      ' The logged row number is the caller's rownum argument, not a value taken from dr.
      Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
      Return False
    End Try

    ' The branch depends on cnt, which is read once; a retry reruns the same update or insert
    ' without a fresh find.
    Do
      ' Any count above zero leads to an update; if two rows share a number, the WHERE clause
      ' matches both.
      If cnt > 0 Then
        Try
          ' Concatenating with "" turns a DBNull or Nothing column into an empty string and any
          ' other value into its text, so the Char parameters never receive a null; Number and
          ' Compulsory are passed unchanged.
          cmdCondimentUpdate.Parameters("title").Value = "" & dr("Title")
          cmdCondimentUpdate.Parameters("option1").Value = "" & dr("Option1")
          cmdCondimentUpdate.Parameters("option2").Value = "" & dr("Option2")
          cmdCondimentUpdate.Parameters("option3").Value = "" & dr("Option3")
          cmdCondimentUpdate.Parameters("option4").Value = "" & dr("Option4")
          cmdCondimentUpdate.Parameters("option5").Value = "" & dr("Option5")
          cmdCondimentUpdate.Parameters("option6").Value = "" & dr("Option6")
          cmdCondimentUpdate.Parameters("option7").Value = "" & dr("Option7")
          cmdCondimentUpdate.Parameters("option8").Value = "" & dr("Option8")
          cmdCondimentUpdate.Parameters("option9").Value = "" & dr("Option9")
          cmdCondimentUpdate.Parameters("option10").Value = "" & dr("Option10")
          cmdCondimentUpdate.Parameters("option11").Value = "" & dr("Option11")
          cmdCondimentUpdate.Parameters("option12").Value = "" & dr("Option12")
          cmdCondimentUpdate.Parameters("option13").Value = "" & dr("Option13")
          cmdCondimentUpdate.Parameters("option14").Value = "" & dr("Option14")
          cmdCondimentUpdate.Parameters("option15").Value = "" & dr("Option15")
          cmdCondimentUpdate.Parameters("option16").Value = "" & dr("Option16")
          cmdCondimentUpdate.Parameters("compulsory").Value = dr("Compulsory")
          cmdCondimentUpdate.Parameters("number").Value = dr("Number")
          ' ExecuteScalar is used to run the UPDATE; its return value is ignored, so the number of
          ' rows changed is never checked.
          cmdCondimentUpdate.ExecuteScalar()
        Catch ex As Exception
          ' Between attempts only pending window messages are processed; there is no wait, so the
          ' attempts follow each other immediately.
          Application.DoEvents()
          retries -= 1
          ' Worked count: retries starts at 20, so the first failure leaves 19 and loops back; the
          ' twentieth failure leaves 0, so the error is logged and False is returned after exactly
          ' 20 failed attempts.
          If retries > 0 Then Continue Do
          ' Only the last exception's message is logged; the messages from earlier failures are
          ' discarded.
          Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
          Return False
        End Try
      Else
        Try
          ' Values are reassigned on every attempt inside the Try, so a failure while reading or
          ' converting a column is retried just like a failed execute.
          cmdCondimentInsert.Parameters("number").Value = dr("Number")
          cmdCondimentInsert.Parameters("title").Value = "" & dr("Title")
          cmdCondimentInsert.Parameters("option1").Value = "" & dr("Option1")
          cmdCondimentInsert.Parameters("option2").Value = "" & dr("Option2")
          cmdCondimentInsert.Parameters("option3").Value = "" & dr("Option3")
          cmdCondimentInsert.Parameters("option4").Value = "" & dr("Option4")
          cmdCondimentInsert.Parameters("option5").Value = "" & dr("Option5")
          cmdCondimentInsert.Parameters("option6").Value = "" & dr("Option6")
          cmdCondimentInsert.Parameters("option7").Value = "" & dr("Option7")
          cmdCondimentInsert.Parameters("option8").Value = "" & dr("Option8")
          cmdCondimentInsert.Parameters("option9").Value = "" & dr("Option9")
          cmdCondimentInsert.Parameters("option10").Value = "" & dr("Option10")
          cmdCondimentInsert.Parameters("option11").Value = "" & dr("Option11")
          cmdCondimentInsert.Parameters("option12").Value = "" & dr("Option12")
          cmdCondimentInsert.Parameters("option13").Value = "" & dr("Option13")
          cmdCondimentInsert.Parameters("option14").Value = "" & dr("Option14")
          cmdCondimentInsert.Parameters("option15").Value = "" & dr("Option15")
          cmdCondimentInsert.Parameters("option16").Value = "" & dr("Option16")
          cmdCondimentInsert.Parameters("compulsory").Value = dr("Compulsory")
          ' ExecuteScalar runs the INSERT; an exception from a rejected row reaches the Catch and
          ' is retried like any other error.
          cmdCondimentInsert.ExecuteScalar()
        Catch ex As Exception
          Application.DoEvents()
          retries -= 1
          ' Uses the same counter and limit as the update branch.
          If retries > 0 Then Continue Do
          Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
          Return False
        End Try
      End If
      ' Reached only after a successful write; failures leave through Continue Do or Return, so
      ' this is the loop's only normal exit.
      Exit Do
    Loop
    ' True means exactly one write succeeded for this row.
    Return True
  End Function

#End Region

#Region "Question database"

  ''' <summary>
  ''' Shared question commands created by Init_Question_commands; unlike condiments, they are keyed
  ''' on `cuniqueid` rather than on the number.
  ''' </summary>
  Private cmdQuestionFind As OleDbCommand
  Private cmdQuestionInsert As OleDbCommand
  Private cmdQuestionUpdate As OleDbCommand
  Private cmdQuestionDelete As OleDbCommand

  ''' <summary>
  ''' Choice commands for QUESTIONCHOICES; Process_QuestionChoice_Records runs the purge and insert
  ''' commands.
  ''' </summary>
  Private cmdQuestionChoiceInsert As OleDbCommand
  Private cmdQuestionChoiceDelete As OleDbCommand
  Private cmdQuestionChoicePurge As OleDbCommand

  ''' <summary>
  ''' Builds the question and choice commands on m_conn and must run before Process_Question_Record
  ''' or Process_QuestionChoice_Records.
  ''' </summary>
  Private Sub Init_Question_commands()

    cmdQuestionDelete = New OleDbCommand("DELETE FROM `questions` WHERE `cuniqueid`=?", m_conn)
    cmdQuestionDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)
    ' --------------------------------------------------------------------------------------
    ' see if the row exists
    ' --------------------------------------------------------------------------------------
    cmdQuestionFind = New OleDbCommand("SELECT COUNT(*) FROM `questions` WHERE `cuniqueid`=?", m_conn)
    ' The caller binds an upper-cased id here, matching the upper-cased ids that this module's
    ' inserts write.
    cmdQuestionFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
    ' --------------------------------------------------------------------------------------
    ' Update a table row
    ' --------------------------------------------------------------------------------------
    cmdQuestionUpdate = New OleDbCommand("UPDATE `questions` SET `Number`=?, `title`=?, `question`=?, `freetext`=?, `type`=?, " +
                              "`min`=?, `max`=?, `unique`=?, `ldonotprnt`=?, `lsurvey`=?, `nminage`=? WHERE `cuniqueid`=?", m_conn)
    ' Text is already the default command type; positional binding still applies, so the twelve
    ' parameters below follow SET order from Number to nminage and then the WHERE id.
    cmdQuestionUpdate.CommandType = CommandType.Text
    ' Number is rewritten on update, so a question keeps its id while its number can change.
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(6), Byte.MinValue, "number", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "title", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("question", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "question", DataRowVersion.Current, False, Nothing))
    ' freetext and type are declared with precision 1 (one digit, 0 to 9), and min, max and
    ' nminage with precision 2 (up to 99).
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("freetext", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(1), Byte.MinValue, "freetext", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("type", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(1), Byte.MinValue, "type", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("min", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), Byte.MinValue, "min", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("max", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), Byte.MinValue, "max", DataRowVersion.Current, False, Nothing))
    ' unique, ldonotprnt and lsurvey are Boolean and take the DataRow values without conversion.
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("unique", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "unique", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("ldonotprnt", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "ldonotprnt", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("lsurvey", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "lsurvey", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("nminage", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), Byte.MinValue, "nminage", DataRowVersion.Current, False, Nothing))
    cmdQuestionUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "cuniqueid", DataRowVersion.Current, False, Nothing))
    ' --------------------------------------------------------------------------------------
    ' Insert the above in a command that can be used to insert rows
    ' --------------------------------------------------------------------------------------
    cmdQuestionInsert = New OleDbCommand("INSERT INTO `questions` (`number`, `title`, `question`, `freetext`, `type`, `min`, `max`, `unique`, `ldonotprnt`, `lsurvey`, `cuniqueid`, `nminage`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
    ' set the column type details
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("number", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(6), Byte.MinValue, "number", DataRowVersion.Current, False, Nothing))
    ' The insert column list ends with cuniqueid and then nminage, unlike the update, and these
    ' Add calls follow that order because position decides which ? each value fills.
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("title", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "title", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("question", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "question", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("freetext", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(1), Byte.MinValue, "freetext", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("type", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(1), Byte.MinValue, "type", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("min", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), Byte.MinValue, "min", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("max", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), Byte.MinValue, "max", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("unique", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "unique", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("ldonotprnt", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "ldonotprnt", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("lsurvey", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "lsurvey", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "cuniqueid", DataRowVersion.Current, False, Nothing))
    cmdQuestionInsert.Parameters.Add(New OleDbParameter("nminage", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), Byte.MinValue, "nminage", DataRowVersion.Current, False, Nothing))
    ' ---------------------------------------------------------------------------------------------
    ' Database commands for the question Choice table
    ' ----------------------------------------------------------------------------------------------
    cmdQuestionChoiceDelete = New OleDbCommand("DELETE FROM `QUESTIONCHOICES` WHERE `CQUESTID`=?", m_conn)
    cmdQuestionChoiceDelete.Parameters.Add("CQUESTID", OleDbType.Char, 0)

    ' Each choice row carries its own id, its question's id in CQUESTID, and the choice text, all
    ' bound as Char.
    cmdQuestionChoiceInsert = New OleDbCommand("INSERT INTO `QUESTIONCHOICES` (`CUNIQUEID`, `CQUESTID`, `CCHOICE`) VALUES (?, ?, ?)", m_conn)
    cmdQuestionChoiceInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "cuniqueid", DataRowVersion.Current, False, Nothing))
    cmdQuestionChoiceInsert.Parameters.Add(New OleDbParameter("CQUESTID", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "CQUESTID", DataRowVersion.Current, False, Nothing))
    cmdQuestionChoiceInsert.Parameters.Add(New OleDbParameter("CCHOICE", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "CCHOICE", DataRowVersion.Current, False, Nothing))

    ' A DELETE with no WHERE clause removes every choice row before the reload.
    cmdQuestionChoicePurge = New OleDbCommand("DELETE FROM `QUESTIONCHOICES`", m_conn)
    cmdQuestionChoicePurge = New OleDbCommand("DELETE FROM `QUESTIONCHOICES`", m_conn)
  End Sub

  ''' <summary>
  ''' Writes one Touch_Question row, matched on its upper-cased unique id: update when found, else
  ''' insert. Each write is tried up to 20 times. Returns False after logging a failed find or
  ''' write.
  ''' </summary>
  Public Function Process_Question_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
    ' Holds the COUNT(*) for the upper-cased id.
    Dim cnt As Integer
    Dim retries As Integer = 20

    ' UCase makes the input side case-insensitive: "ab12" and "AB12" both search for "AB12". This
    ' line is outside the Try, so a conversion error here reaches the caller.
    cmdQuestionFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
    Try
      ' As with condiments, a failed find is logged once and never retried.
      cnt = cmdQuestionFind.ExecuteScalar()
    Catch ex As Exception
      Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
      Return False
    End Try

    ' Same retry loop as the condiment writer: the branch is fixed by cnt, and each failure costs
    ' one of the 20 attempts.
    Do
      If cnt > 0 Then
        Try
          ' Number and the numeric and Boolean columns pass unchanged, so a DBNull there reaches
          ' the provider as null; only Title and Question are coerced to strings.
          cmdQuestionUpdate.Parameters("number").Value = dr("Number")
          cmdQuestionUpdate.Parameters("title").Value = "" & dr("Title")
          cmdQuestionUpdate.Parameters("question").Value = "" & dr("Question")
          cmdQuestionUpdate.Parameters("freetext").Value = dr("Freetext")
          cmdQuestionUpdate.Parameters("type").Value = dr("Type")
          cmdQuestionUpdate.Parameters("min").Value = dr("Min")
          cmdQuestionUpdate.Parameters("max").Value = dr("Max")
          cmdQuestionUpdate.Parameters("unique").Value = dr("Unique")
          cmdQuestionUpdate.Parameters("ldonotprnt").Value = dr("Ldonotprnt")
          cmdQuestionUpdate.Parameters("lsurvey").Value = dr("Lsurvey")
          cmdQuestionUpdate.Parameters("nminage").Value = dr("Nminage")
          ' The id is bound last to fill the WHERE placeholder, in the same upper case used for
          ' the find.
          cmdQuestionUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
          ' The update's result is ignored; a question whose id was counted a moment earlier is
          ' simply rewritten.
          cmdQuestionUpdate.ExecuteScalar()
        Catch ex As Exception
          ' Processes pending window messages before the next immediate attempt.
          Application.DoEvents()
          retries -= 1
          If retries > 0 Then Continue Do
          Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
          Return False
        End Try
      Else
        Try
          cmdQuestionInsert.Parameters("number").Value = dr("Number")
          cmdQuestionInsert.Parameters("title").Value = "" & dr("Title")
          cmdQuestionInsert.Parameters("question").Value = "" & dr("Question")
          cmdQuestionInsert.Parameters("freetext").Value = dr("Freetext")
          cmdQuestionInsert.Parameters("type").Value = dr("Type")
          cmdQuestionInsert.Parameters("min").Value = dr("Min")
          cmdQuestionInsert.Parameters("max").Value = dr("Max")
          cmdQuestionInsert.Parameters("unique").Value = dr("Unique")
          cmdQuestionInsert.Parameters("ldonotprnt").Value = dr("Ldonotprnt")
          cmdQuestionInsert.Parameters("lsurvey").Value = dr("Lsurvey")
          ' The insert stores the upper-cased id, so a later call with the same id in any case
          ' counts this row and takes the update branch.
          cmdQuestionInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
          cmdQuestionInsert.Parameters("nminage").Value = dr("Nminage")
          cmdQuestionInsert.ExecuteScalar()
        Catch ex As Exception
          Application.DoEvents()
          retries -= 1
          ' After the twentieth failure the insert error is logged and the call returns False.
          If retries > 0 Then Continue Do
          Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
          Return False
        End Try
      End If
      Exit Do
    Loop
    Return True
  End Function

  ''' <summary>
  ''' Replaces every question choice with the rows given: one purge of QUESTIONCHOICES, then one
  ''' insert per row, each tried up to 20 times. Returns False after logging the first failure.
  ''' </summary>
  Public Function Process_QuestionChoice_Records(ByVal dt As DataTable) As Boolean
    ' Row counter used in log messages; it starts at 1 for the first row of dt and advances only
    ' after a row is stored.
    Dim rownum As Integer = 1
    ' Reset to 20 for each row, so every choice gets its own 20 attempts.
    Dim retries As Integer

    Try
      ' The purge runs once and is not retried; if it fails, nothing is inserted and the existing
      ' choices remain.
      cmdQuestionChoicePurge.ExecuteScalar()
    Catch ex As Exception
      Application.DoEvents()
      Log.Write_Log("Failed to purge question choice records error=" & ex.Message)
      Return False
    End Try

    ' There is no find step: every row is inserted, so duplicate rows in dt become duplicate
    ' choices. An empty dt leaves the table empty after the purge and still returns True.
    For Each dr As DataRow In dt.Rows
      retries = 20
      Do
        Try
          ' Both ids are upper-cased, matching the upper-cased question ids written by
          ' Process_Question_Record, so CQUESTID compares equal to the stored question key.
          cmdQuestionChoiceInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
          cmdQuestionChoiceInsert.Parameters("CQUESTID").Value = UCase(dr("Cquestid"))
          ' Choice text is coerced with "", so a DBNull becomes an empty string.
          cmdQuestionChoiceInsert.Parameters("CCHOICE").Value = "" & dr("Cchoice")
          cmdQuestionChoiceInsert.ExecuteScalar()
        Catch ex As Exception
          Application.DoEvents()
          retries -= 1
          ' Continue Do retries the same row, and rownum stays unchanged until that row succeeds.
          If retries > 0 Then Continue Do
          Log.Write_Log("Failed to insert question choice row " & rownum.ToString & " error=" & ex.Message)
          ' Returning here leaves the purge done and only the rows before this one inserted.
          Return False
        End Try
        Exit Do
      Loop
      ' Advanced only after Exit Do, so the counter always names the next row to store.
      rownum += 1
    Next

    Return True
  End Function

#End Region

#Region "Unit database"

  ''' <summary>
  ''' Shared unit-of-sale commands created by Init_Unit_commands and keyed on `cuniqueid`.
  ''' </summary>
  Private cmdUnitFind As OleDbCommand
  Private cmdUnitInsert As OleDbCommand
  Private cmdUnitUpdate As OleDbCommand
  Private cmdUnitDelete As OleDbCommand
  Private cmdUnitPurge As OleDbCommand

  ''' <summary>
  ''' Builds the unit commands on m_conn and must run before Purge_Unit_Records or
  ''' Process_Unit_Record.
  ''' </summary>
  Private Sub Init_Unit_commands()

    cmdUnitDelete = New OleDbCommand("DELETE FROM `unitofsale` WHERE `cuniqueid`=?", m_conn)
    cmdUnitDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)
    ' --------------------------------------------------------------------------------------
    ' see if the row exists
    ' --------------------------------------------------------------------------------------
    cmdUnitFind = New OleDbCommand("SELECT COUNT(*) FROM `unitofsale` WHERE `cuniqueid`=?", m_conn)
    ' Bound by the caller with the upper-cased id, like the question find.
    cmdUnitFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
    ' --------------------------------------------------------------------------------------
    ' Update a table row
    ' --------------------------------------------------------------------------------------
    cmdUnitUpdate = New OleDbCommand("UPDATE `unitofsale` SET `desc`=?, `prefix`=?, `qty`=?, `rate`=?, `dtlastedit`=?, `ldfltsell`=? WHERE `cuniqueid`=?", m_conn)
    ' `desc` is quoted in backticks because DESC is also an SQL keyword; the seven update
    ' parameters follow SET order and then the WHERE id.
    cmdUnitUpdate.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "desc", DataRowVersion.Current, False, Nothing))
    cmdUnitUpdate.Parameters.Add(New OleDbParameter("prefix", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "prefix", DataRowVersion.Current, False, Nothing))
    ' Precision 7 with scale 4 declares up to three integer digits and four decimal digits, e.g.
    ' 123.4567.
    cmdUnitUpdate.Parameters.Add(New OleDbParameter("qty", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(7), CByte(4), "qty", DataRowVersion.Current, False, Nothing))
    ' rate is declared with precision 1, a single digit.
    cmdUnitUpdate.Parameters.Add(New OleDbParameter("rate", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(1), Byte.MinValue, "rate", DataRowVersion.Current, False, Nothing))
    ' dtlastedit is a DBTimeStamp, and Process_Unit_Record fills it with the current local time
    ' instead of a DataRow value.
    cmdUnitUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "dtlastedit", DataRowVersion.Current, False, Nothing))
    cmdUnitUpdate.Parameters.Add(New OleDbParameter("ldfltsell", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "ldfltsell", DataRowVersion.Current, False, Nothing))
    cmdUnitUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "cuniqueid", DataRowVersion.Current, False, Nothing))
    ' --------------------------------------------------------------------------------------
    ' Insert the above in a command that can be used to insert rows
    ' --------------------------------------------------------------------------------------
    cmdUnitInsert = New OleDbCommand("INSERT INTO `unitofsale` (`prefix`, `qty`, `rate`, `cuniqueid`, `dtlastedit`, `ldfltsell`, `desc`) VALUES (?, ?, ?, ?, ?, ?, ?)", m_conn)
    ' set the column type details
    cmdUnitInsert.Parameters.Add(New OleDbParameter("prefix", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "prefix", DataRowVersion.Current, False, Nothing))
    ' Insert parameters follow the INSERT column list (prefix, qty, rate, cuniqueid, dtlastedit,
    ' ldfltsell, desc), which differs from the update order, so both lists must be kept in step
    ' when a column is added.
    cmdUnitInsert.Parameters.Add(New OleDbParameter("qty", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(7), CByte(4), "qty", DataRowVersion.Current, False, Nothing))
    cmdUnitInsert.Parameters.Add(New OleDbParameter("rate", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(1), Byte.MinValue, "rate", DataRowVersion.Current, False, Nothing))
    cmdUnitInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "cuniqueid", DataRowVersion.Current, False, Nothing))
    cmdUnitInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "dtlastedit", DataRowVersion.Current, False, Nothing))
    cmdUnitInsert.Parameters.Add(New OleDbParameter("ldfltsell", OleDbType.Boolean, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "ldfltsell", DataRowVersion.Current, False, Nothing))
    cmdUnitInsert.Parameters.Add(New OleDbParameter("desc", OleDbType.Char, 0, ParameterDirection.Input, Byte.MinValue, Byte.MinValue, "desc", DataRowVersion.Current, False, Nothing))
    ' purge delete command
    cmdUnitPurge = New OleDbCommand("DELETE FROM `unitofsale`", m_conn)
  End Sub

  ''' <summary>
  ''' Clears every unit of sale with one DELETE, without retrying, and logs a failure as False. If
  ''' it runs before Process_Unit_Record, every later find counts zero and each row takes the insert
  ''' branch.
  ''' </summary>
  Public Function Purge_Unit_Records() As Boolean
    Try
      cmdUnitPurge.ExecuteScalar()
    Catch ex As Exception
      ' Pending window messages are processed before the failure is logged.
      Application.DoEvents()
      Log.Write_Log("Failed to purge unit of sale records error=" & ex.Message)
      Return False
    End Try
    Return True
  End Function

  ''' <summary>
  ''' Writes one unit of sale (Touch_Unit with Prog_Unit.Quantity), matched on its upper-cased
  ''' unique id: update when found, else insert. Each write is tried up to 20 times.
  ''' </summary>
  Public Function Process_Unit_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
    Dim cnt As Integer
    Dim retries As Integer = 20

    ' The id is upper-cased outside the Try, so an exception while reading or converting it
    ' reaches the caller.
    cmdUnitFind.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
    Try
      ' The find is tried once; any exception is logged with the caller's rownum and returns
      ' False.
      cnt = cmdUnitFind.ExecuteScalar()
    Catch ex As Exception
      Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
      Return False
    End Try

    Do
      If cnt > 0 Then
        Try
          ' desc and prefix are coerced to strings. qty is read from the row's Quantity column,
          ' the only value taken from a column whose name differs from the table's.
          cmdUnitUpdate.Parameters("desc").Value = "" & dr("Desc")
          cmdUnitUpdate.Parameters("prefix").Value = "" & dr("Prefix")
          cmdUnitUpdate.Parameters("qty").Value = dr("Quantity")
          cmdUnitUpdate.Parameters("rate").Value = dr("Rate")
          ' Date.Now is read on every attempt, so a retried write stores the time of the attempt
          ' that succeeded.
          cmdUnitUpdate.Parameters("dtlastedit").Value = Date.Now
          cmdUnitUpdate.Parameters("ldfltsell").Value = dr("Ldfltsell")
          cmdUnitUpdate.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
          ' The update's return value is ignored; rows changed are not counted.
          cmdUnitUpdate.ExecuteScalar()
        Catch ex As Exception
          Application.DoEvents()
          retries -= 1
          ' Twenty failed attempts exhaust the counter, and the error is logged once.
          If retries > 0 Then Continue Do
          Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
          Return False
        End Try
      Else
        Try
          cmdUnitInsert.Parameters("prefix").Value = "" & dr("Prefix")
          cmdUnitInsert.Parameters("qty").Value = dr("Quantity")
          cmdUnitInsert.Parameters("rate").Value = dr("Rate")
          ' The same upper-cased id as in the find is stored, so later calls with this id update
          ' this row.
          cmdUnitInsert.Parameters("cuniqueid").Value = UCase(dr("Cuniqueid"))
          ' The insert stamps dtlastedit with the current time, as the update branch does.
          cmdUnitInsert.Parameters("dtlastedit").Value = Date.Now
          cmdUnitInsert.Parameters("ldfltsell").Value = dr("Ldfltsell")
          cmdUnitInsert.Parameters("desc").Value = "" & dr("Desc")
          cmdUnitInsert.ExecuteScalar()
        Catch ex As Exception
          Application.DoEvents()
          retries -= 1
          ' Shares the one counter with the update branch, though a call only ever runs one of
          ' them.
          If retries > 0 Then Continue Do
          Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
          Return False
        End Try
      End If
      ' Normal exit after a successful write.
      Exit Do
    Loop
    ' True after exactly one stored write for this unit.
    Return True
  End Function

#End Region

End Module
