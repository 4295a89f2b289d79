' Builds the reusable OLE DB commands that read and write charge sheet rows and their related
' title and wavesoft remote rows, all bound to the shared connection m_conn. One sub creates three
' commands for CHARGES: a count query keyed on NCHARGENO, and an update and an insert that carry
' the same 44 values. It also creates a delete-everything command and an insert command for each
' of two side tables. Every command uses positional ? markers, so each Parameters collection is
' filled in the same order the markers appear in its SQL. Nothing is executed here and every
' parameter starts without a value, so callers must set each Value before running a command.
Imports System.Data.OleDb
Partial Module Touch

   ''' <summary>
   ''' Creating the commands does not open m_conn and does not touch the database, so this sub only
   ''' needs m_conn to exist. Each call replaces all nine command fields with fresh objects, which
   ''' drops any parameter values set on the earlier ones.
   ''' </summary>
   Private Sub Init_ChargeSheet_commands()
      ' COUNT(*) always returns exactly one row, so ExecuteScalar gives a number rather than
      ' Nothing. A result of 0 means no CHARGES row has that number; 1 or more means at least one
      ' does.
      cmdChargesheetFind = New OleDbCommand("SELECT COUNT(*) FROM `Charges` WHERE `NCHARGENO`=?", m_conn)
      ' This uses the short Add overload, which sets only the name and type. Precision and scale
      ' are left at their defaults here, unlike the matching NCHARGENO parameters on the update
      ' and insert commands.
      cmdChargesheetFind.Parameters.Add("NCHARGENO", OleDbType.Numeric)

      ' There are 43 SET markers followed by one WHERE marker, giving 44 in all. That is why the
      ' charge number is added last below, even though it identifies the row. Moving any Add call
      ' would bind its value to a different column.
      cmdChargesheetUpdate = New OleDbCommand("UPDATE `CHARGES` SET `TITLE`=?, `COUNT`=?, `REFLINES`=?, `FINALREC`=?, `RECONENTRY`=?, `SIGNATURE`=?, `ENDOFDAY`=?, `COVERS`=?, `AUTODEL`=?, `COMMENT1`=?, `COMMENT2`=?, `COMMENT3`=?, `BOOKING`=?, `HOURSDAY`=?, `BLOCKS`=?, `STARTTIME`=?, `ENDTIME`=?, `A4RECEIPT`=?, `DURATION`=?, `DEFGRID`=?, `PROMPT1`=?, `PROMPT2`=?,`PROMPT3`=?, `PROMPT4`=?, `PROMPT5`=?, `PROMPT6`=?, `PROMPT7`=?, `PROMPT8`=?, `PROMPT9`=?, `CUSTDATA`=?, `DEPOSIT`=?, `BOOK_RECE`=?, `COMPREFS`=?, `A4CONFIRM`=?, `LCOMPCHG`=?,`CPLU`=?, `LDAILYCHG`=?, `CDAILYPLU`=?, `LCOMPCUST`=?, `LUSESEATS`=?, `NMAXSEATS`=?, `LDRYCLEAN`=?, `LWAVESOFT`=?  WHERE `NCHARGENO`=?", m_conn)
      ' The arguments are, in order: name, type, size, direction, precision, scale, source column,
      ' row version, source-column null mapping and initial value. Size 0 lets the provider infer
      ' a string's length from the value it is given, so a TITLE of "Lunch" is sent as 5
      ' characters.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("TITLE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TITLE", DataRowVersion.Current, False, Nothing))
      ' A precision of 4 with scale 0 declares a whole number of at most four digits, so 0 to 9999
      ' fits. A value such as 12345 falls outside the declared type.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("COUNT", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "COUNT", DataRowVersion.Current, False, Nothing))
      ' A precision of 1 allows a single digit, 0 to 9. The same 1-digit declaration is used for
      ' DEFGRID, BOOK_RECE and COMPREFS.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("REFLINES", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "REFLINES", DataRowVersion.Current, False, Nothing))
      ' Boolean parameters take True or False. All ten flags from FINALREC through AUTODEL in the
      ' SET list are declared this way, and each binds by position only.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("FINALREC", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FINALREC", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("RECONENTRY", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RECONENTRY", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("SIGNATURE", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SIGNATURE", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("ENDOFDAY", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ENDOFDAY", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("COVERS", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COVERS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("AUTODEL", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AUTODEL", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("COMMENT1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMMENT1", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("COMMENT2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMMENT2", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("COMMENT3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMMENT3", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("BOOKING", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BOOKING", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("HOURSDAY", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HOURSDAY", DataRowVersion.Current, False, Nothing))
      ' BLOCKS, STARTTIME, ENDTIME and NMAXSEATS are declared as two-digit whole numbers, so each
      ' accepts 0 to 99.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("BLOCKS", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "BLOCKS", DataRowVersion.Current, False, Nothing))
      ' The SourceColumn and DataRowVersion arguments are read only when a data adapter pushes a
      ' DataRow through this command. When the command is run directly, only the position and the
      ' Value of the parameter matter.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("STARTTIME", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "STARTIME", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("ENDTIME", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ENDTIME", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("A4RECEIPT", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "A4RECEIPT", DataRowVersion.Current, False, Nothing))
      ' DURATION shares COUNT's four-digit whole-number declaration.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("DURATION", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "DURATION", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("DEFGRID", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "DEFGRID", DataRowVersion.Current, False, Nothing))
      ' The nine PROMPT parameters are Char with size 0, like the COMMENT ones. Each therefore
      ' takes its length from its own value, and they must stay in PROMPT1 to PROMPT9 order to
      ' match the SET list.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT1", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT2", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT3", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT4", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT4", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT5", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT5", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT6", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT6", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT7", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT7", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT8", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT8", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("PROMPT9", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT9", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("CUSTDATA", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CUSTDATA", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("DEPOSIT", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DEPOSIT", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("BOOK_RECE", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "BOOK_RECE", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("COMPREFS", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "COMPREFS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("A4CONFIRM", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "A4CONFIRM", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("LCOMPCHG", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LCOMPCHG", DataRowVersion.Current, False, Nothing))
      ' CPLU and CDAILYPLU are the only Char values placed among the later Boolean flags. They sit
      ' between LCOMPCHG and LDAILYCHG, and between LDAILYCHG and LCOMPCUST, exactly as the SET
      ' list orders them.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("CPLU", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CPLU", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("LDAILYCHG", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LDAILYCHG", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("CDAILYPLU", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CDAILYPLU", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("LCOMPCUST", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LCOMPCUST", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("LUSESEATS", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LUSESEATS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("NMAXSEATS", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "NMAXSEATS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("LDRYCLEAN", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LDRYCLEAN", DataRowVersion.Current, False, Nothing))
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("LWAVESOFT", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LWAVESOFT", DataRowVersion.Current, False, Nothing))
      ' This is the 44th parameter and it binds to the WHERE marker. If no row matches, the UPDATE
      ' changes nothing and ExecuteNonQuery reports 0 rows affected.
      cmdChargesheetUpdate.Parameters.Add(New OleDbParameter("NCHARGENO", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "NCHARGENO", DataRowVersion.Current, False, Nothing))

      ' The column list is the update's SET list with NCHARGENO appended. Because of that, the 44
      ' parameters below are declared in the same order and with the same types as on the update
      ' command, and NCHARGENO is again last.
      cmdChargesheetInsert = New OleDbCommand("INSERT INTO `CHARGES` (`TITLE`, `COUNT`, `REFLINES`, `FINALREC`, `RECONENTRY`, `SIGNATURE`, `ENDOFDAY`, `COVERS`, `AUTODEL`, `COMMENT1`, `COMMENT2`, `COMMENT3`, `BOOKING`, `HOURSDAY`, `BLOCKS`, `STARTTIME`, `ENDTIME`, `A4RECEIPT`, `DURATION`, `DEFGRID`, `PROMPT1`, `PROMPT2`,`PROMPT3`, `PROMPT4`, `PROMPT5`, `PROMPT6`, `PROMPT7`, `PROMPT8`, `PROMPT9`, `CUSTDATA`, `DEPOSIT`, `BOOK_RECE`, `COMPREFS`, `A4CONFIRM`, `LCOMPCHG`,`CPLU`, `LDAILYCHG`, `CDAILYPLU`, `LCOMPCUST`, `LUSESEATS`, `NMAXSEATS`, `LDRYCLEAN`, `LWAVESOFT`, `NCHARGENO`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
      ' The update and insert commands each get their own set of parameters. A value set on one
      ' command's TITLE is not seen by the other command, so a caller switching from update to
      ' insert must fill the insert's parameters separately.
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("TITLE", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TITLE", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("COUNT", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "COUNT", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("REFLINES", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "REFLINES", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("FINALREC", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "FINALREC", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("RECONENTRY", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "RECONENTRY", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("SIGNATURE", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SIGNATURE", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("ENDOFDAY", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ENDOFDAY", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("COVERS", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COVERS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("AUTODEL", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "AUTODEL", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("COMMENT1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMMENT1", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("COMMENT2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMMENT2", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("COMMENT3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMMENT3", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("BOOKING", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "BOOKING", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("HOURSDAY", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "HOURSDAY", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("BLOCKS", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "BLOCKS", DataRowVersion.Current, False, Nothing))
      ' STARTTIME is again the sixteenth parameter, matching its position in the insert column
      ' list.
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("STARTTIME", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "STARTIME", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("ENDTIME", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ENDTIME", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("A4RECEIPT", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "A4RECEIPT", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("DURATION", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "DURATION", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("DEFGRID", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "DEFGRID", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT1", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT2", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT3", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT4", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT4", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT5", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT5", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT6", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT6", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT7", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT7", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT8", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT8", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("PROMPT9", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "PROMPT9", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("CUSTDATA", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CUSTDATA", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("DEPOSIT", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DEPOSIT", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("BOOK_RECE", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "BOOK_RECE", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("COMPREFS", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "COMPREFS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("A4CONFIRM", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "A4CONFIRM", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("LCOMPCHG", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LCOMPCHG", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("CPLU", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CPLU", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("LDAILYCHG", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LDAILYCHG", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("CDAILYPLU", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "CDAILYPLU", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("LCOMPCUST", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LCOMPCUST", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("LUSESEATS", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LUSESEATS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("NMAXSEATS", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "NMAXSEATS", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("LDRYCLEAN", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LDRYCLEAN", DataRowVersion.Current, False, Nothing))
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("LWAVESOFT", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "LWAVESOFT", DataRowVersion.Current, False, Nothing))
      ' Here NCHARGENO is the last column value rather than a filter. Inserting a number that
      ' already exists either adds a second row with that number or is rejected, depending on the
      ' table's keys. Running the count query first shows whether a row already exists.
      cmdChargesheetInsert.Parameters.Add(New OleDbParameter("NCHARGENO", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "NCHARGENO", DataRowVersion.Current, False, Nothing))


      ' With no WHERE clause this removes every row in the table. Anything added earlier through
      ' the titles insert command is wiped as well.
      cmdChargeSheetTitlesPurge = New OleDbCommand("DELETE FROM `Chargesheet_titles`", m_conn)
      ' Seven markers bind in the order cuniqueid, ncharge, nsheet, ctitle, iduration, ctsuffix,
      ' dtlastedit. The Add calls below follow that same order.
      cmdChargeSheetTitlesAdd = New OleDbCommand("INSERT INTO `CHARGESheet_titles` (`cuniqueid`, `ncharge`, `nsheet`, `ctitle`, `iduration`, `ctsuffix`, `dtlastedit`) VALUES (?, ?, ?, ?, ?, ?, ?)", m_conn)
      ' The key is a Char value whose length is taken from the string supplied, like every size-0
      ' Char parameter in this sub.
      cmdChargeSheetTitlesAdd.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
      ' ncharge carries the same four-digit whole-number declaration as NCHARGENO on CHARGES.
      cmdChargeSheetTitlesAdd.Parameters.Add(New OleDbParameter("ncharge", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "ncharge", DataRowVersion.Current, False, Nothing))
      ' nsheet allows up to six digits, 0 to 999999, which is the widest numeric declaration in
      ' this sub.
      cmdChargeSheetTitlesAdd.Parameters.Add(New OleDbParameter("nsheet", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "nsheet", DataRowVersion.Current, False, Nothing))
      cmdChargeSheetTitlesAdd.Parameters.Add(New OleDbParameter("ctitle", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", DataRowVersion.Current, False, Nothing))
      ' iduration is a four-digit whole number, declared the same way as DURATION on CHARGES.
      cmdChargeSheetTitlesAdd.Parameters.Add(New OleDbParameter("iduration", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "iduration", DataRowVersion.Current, False, Nothing))
      cmdChargeSheetTitlesAdd.Parameters.Add(New OleDbParameter("ctsuffix", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctsuffix", DataRowVersion.Current, False, Nothing))
      ' DBTimeStamp carries both a date and a time of day, so a DateTime value keeps its time
      ' component when dtlastedit is written.
      cmdChargeSheetTitlesAdd.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.[DBTimeStamp], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))

      ' This also clears every row, in the wavesoft remotes table, with no filter.
      cmdChargeSheetWavesoftPurge = New OleDbCommand("DELETE FROM `CHARGESHEETWAVESOFTREMOTES`", m_conn)
      ' Five markers bind in the order cuniqueid, ncharge, nfrom, nto, nremote, and the Add calls
      ' follow the same sequence.
      cmdChargeSheetWavesoftAdd = New OleDbCommand("INSERT INTO `CHARGESHEETWAVESOFTREMOTES` (`cuniqueid`, `ncharge`, `nfrom`, `nto`, `nremote`) VALUES (?, ?, ?, ?, ?)", m_conn)
      cmdChargeSheetWavesoftAdd.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
      cmdChargeSheetWavesoftAdd.Parameters.Add(New OleDbParameter("ncharge", OleDbType.Numeric, 0, ParameterDirection.Input, CType(4, Byte), CType(0, Byte), "ncharge", DataRowVersion.Current, False, Nothing))
      ' nfrom and nto are both three-digit whole numbers, 0 to 999. The code declares them as
      ' separate values and does not require nfrom to be less than or equal to nto.
      cmdChargeSheetWavesoftAdd.Parameters.Add(New OleDbParameter("nfrom", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nfrom", DataRowVersion.Current, False, Nothing))
      cmdChargeSheetWavesoftAdd.Parameters.Add(New OleDbParameter("nto", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nto", DataRowVersion.Current, False, Nothing))
      ' nremote allows two digits, 0 to 99. Like every parameter here, it has no value until a
      ' caller sets one before ExecuteNonQuery.
      cmdChargeSheetWavesoftAdd.Parameters.Add(New OleDbParameter("nremote", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "nremote", DataRowVersion.Current, False, Nothing))
   End Sub

End Module
