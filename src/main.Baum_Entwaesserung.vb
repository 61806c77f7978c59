' Rebuilds one branch of the form's TreeView1 from the drain-valve table in ST_Archiv, listing
' each configured valve with its name, volume, comment and weekly start times.
' Baum2_Aktuallisieren walks archive entries 1 to 50, skips those whose valve number is not
' positive, and gives each remaining entry a subtree whose child positions are fixed by the order
' of its Add calls. Start times are read as packed HHMMSS numbers and split into hour, minute and
' second parts by decimal division before they are shown as text. The loop counters iZaehler and
' iZaehler2 are not declared in the method, so they live outside it and keep the values the method
' leaves in them. TreeView1.Nodes(0) must already have a sixth child when the method runs, because
' every Add goes through Nodes(0).Nodes(5).
Imports TwinCAT.Ads
Imports System.Data.OleDb
Imports System.Xml.Serialization
Imports FTP
Imports Microsoft.Office.Interop

Partial Public Class main
  Inherits Form

#Region "Unterprogramme"

  ''' <summary>
  ''' Refills TreeView1.Nodes(0).Nodes(5) with one node per configured drain valve. The resulting
  ''' layout is: valve, then name / volume / comment / start times, then weekday, then slot label,
  ''' then time text. The branch is cleared first, so a second call does not list valves twice.
  ''' </summary>
  Public Sub Baum2_Aktuallisieren()

    ' Tree position and archive index differ whenever entries are skipped: with entries 1 and 4
    ' configured and 2 and 3 empty, entry 4 lands at ii = 1, not 3, so the subtree is always
    ' addressed through ii and never through iZaehler.
    Dim ii As Integer

    ' iZeitteil is Integer scratch holding one time part at a time before it is copied into
    ' the named part variables.
    Dim iZeitteil As Integer
    ' The three parts are joined as plain numbers without zero padding, so a stored value of 80500
    ' is displayed as 8:5:0 rather than 08:05:00.
    Dim iStunden As Integer
    Dim iMinuten As Integer
    Dim iSekunden As Integer
    Dim i As Integer
    ' b is the weekday index 0 to 6 and doubles as the index of that day's node under the
    ' start-time header, since the day nodes are added in b order.
    Dim b As Integer

    ' ii counts the valves added so far and is used as the index of the current valve's node, so
    ' the collection under Nodes(0).Nodes(5) is emptied first.
    TreeView1.Nodes(0).Nodes(5).Nodes.Clear()
    ' Starting at zero makes the first configured valve node index 0 of the freshly cleared
    ' collection, matching the position Add gives it.
    ii = 0
    iZaehler = 1

    ' Archive indexes 1 to 50 are read, so an entry at index 0 is never listed and
    ' astEntwaesserungen must allow index 50. After the loop ends, the outside variable iZaehler
    ' holds 51.
    For iZaehler = 1 To 50

      ' Entries whose valve number is zero or less produce no node and do not advance ii, so the
      ' tree holds only configured valves in archive order.
      If ST_Archiv.astEntwaesserungen(iZaehler).bVentilNummer > 0 Then

        ' The label text and the valve number are concatenated with no separator added here. Add
        ' appends to the end of the cleared collection, so the new node's index equals ii.
        TreeView1.Nodes(0).Nodes(5).Nodes.Add(New TreeNode(asSpracharray(132) & ST_Archiv.astEntwaesserungen(iZaehler).bVentilNummer))

        ' The four header Adds that follow fix the child indexes: 0 name, 1 volume, 2 comment, 3
        ' start times. The code below reaches the start-time header as Nodes(3), so inserting or
        ' reordering a header would shift that index.
        TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes.Add(New TreeNode(asSpracharray(127)))
        ' The name is a grandchild of the valve node, under the header at index 0, so the header
        ' and its value sit on separate levels.
        TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(0).Nodes.Add(New TreeNode(ST_Archiv.astEntwaesserungen(iZaehler).sName))

        TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes.Add(New TreeNode(asSpracharray(57)))
        ' The volume is not stored in the valve entry; it is looked up in iKanalVolumen through
        ' the entry's channel number, so two valves with the same bKanalNummer show the same
        ' volume, and that number must be a valid index of iKanalVolumen.
        TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(1).Nodes.Add(New TreeNode(iKanalVolumen(ST_Archiv.astEntwaesserungen(iZaehler).bKanalNummer)))

        TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes.Add(New TreeNode(asSpracharray(58)))
        ' The comment is shown as stored; an empty comment still produces a child node, only with
        ' empty text.
        TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(2).Nodes.Add(New TreeNode(ST_Archiv.astEntwaesserungen(iZaehler).sKommentar))


        ' This header becomes child index 3 because exactly three headers were added before it,
        ' which is what Nodes(3) in the day loop relies on.
        TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes.Add(New TreeNode(asSpracharray(62)))

        i = 0
        b = 0
        ' A day node is added for every b, even when that day has no start times, so each valve
        ' always shows seven day nodes and Nodes(b) stays aligned with b.
        For b = 0 To 6

         ' The Sonntag array is read for b = 0 and the Samstag array for b = 6, so asTage must
         ' list its day names in that same order (Sunday first) for labels and data to match.
         TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes.Add(New TreeNode(asTage(b)))
         ' iZaehler2 counts the slot nodes added under the current day, so it is reset for each
         ' day and always equals the index the next slot node will get.
         iZaehler2 = 0

         ' Exactly one of the seven b blocks matches on each pass; each block reads slots 0 to 4
         ' of its own day's array.
         If b = 0 Then
          ' A slot whose value is zero or less is treated as unused and adds no node; the value
          ' itself is not checked against any upper bound.
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(0) > 0 Then

           ' Worked example with 143025: dividing by 10000.0 gives the Double 14.3025, and Fix
           ' truncates it toward zero to 14, the hour part. The .0 literal forces floating-point
           ' division so that Fix, not rounding, decides the result.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(0) / 10000.0)
           ' Here iStunden takes the hour part, iMinuten the minute part and iSekunden
           ' the seconds. This is the same for all seven day blocks, not only the Sonntag one.
           iStunden = iZeitteil
           ' Continuing with 143025: 143025 - 14 * 10000 = 3025, divided by 100.0 gives 30.25, and
           ' Fix yields 30 minutes.
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(0) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           ' Continuing the example: 143025 - 140000 - 3000 = 25 as the seconds part. The three
           ' parts reuse iZeitteil as scratch, so the order of these assignments matters.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(0) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           ' The Add(String) overload creates the slot node from the text. The number appended is
           ' fixed to the array slot, not to how many nodes already exist: if slot 0 is empty and
           ' slot 1 is set, the only node under the day reads with " 2" at index 0.
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 1")
           ' Nodes(iZaehler2) is the node added on the line before, because iZaehler2 still equals
           ' the count of slot nodes that existed before that Add. The formatted time becomes that
           ' slot node's only child.
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))

           ' The increment has to follow both Adds; done earlier, the Nodes(iZaehler2) lookup
           ' would point one past the last slot node and throw.
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(1) > 0 Then

           ' Worked example with 235959: hours Fix(23.5959) = 23, minutes Fix(5959 / 100.0) = 59,
           ' seconds 5959 - 5900 = 59, displayed as 23:59:59.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(1) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(1) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(1) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           ' As for slot 0, iZaehler2 at this point is 0 or 1 depending on whether slot 0 was
           ' filled, so the node index and the " 2" in its label can differ.
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 2")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))

           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(2) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(2) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(2) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(2) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 3")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))

           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(3) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(3) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(3) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(3) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 4")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))

           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(4) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(4) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(4) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSonntag(4) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 5")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))

           iZaehler2 = iZaehler2 + 1
          End If
         End If

         ' For b = 1 the Montag array is read with the same five-slot pattern; only the source
         ' array changes between the day blocks.
         If b = 1 Then
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(0) > 0 Then

           ' Worked example with 60000: Fix(6.0) = 6 hours, Fix(0 / 100.0) = 0 minutes, 0 seconds,
           ' displayed as 6:0:0.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(0) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(0) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(0) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 1")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           ' Each slot that passes the test adds exactly one slot node and one time node, so a day
           ' ends with between zero and five slot nodes.
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(1) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(1) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(1) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(1) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 2")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(2) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(2) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(2) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(2) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 3")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(3) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(3) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(3) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(3) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 4")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(4) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(4) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(4) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMontag(4) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 5")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
         End If

         ' For b = 2 the Dienstag array supplies the five slots.
         If b = 2 Then
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(0) > 0 Then

           ' Worked example with 1, the smallest value that passes the > 0 test: Fix(0.0001) = 0
           ' hours, Fix(1 / 100.0) = 0 minutes, and 1 second, displayed as 0:0:1.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(0) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(0) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(0) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           ' The time node's parent is found again through iZaehler2 on the next line, so no
           ' reference to the returned node is kept.
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 1")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(1) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(1) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(1) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(1) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 2")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(2) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(2) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(2) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(2) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 3")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(3) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(3) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(3) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(3) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 4")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(4) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(4) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(4) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDienstag(4) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 5")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
         End If

         ' For b = 3 the Mittwoch array supplies the five slots.
         If b = 3 Then
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(0) > 0 Then

           ' Worked example with 1230: values below 10000 give Fix(0.123) = 0 hours, then Fix(1230
           ' / 100.0) = 12 minutes and 1230 - 1200 = 30 seconds, displayed as 0:12:30.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(0) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(0) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(0) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 1")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(1) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(1) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(1) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(1) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 2")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(2) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(2) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(2) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(2) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 3")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(3) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(3) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(3) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(3) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 4")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(4) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(4) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(4) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenMittwoch(4) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 5")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
         End If

         ' For b = 4 the Donnerstag array supplies the five slots.
         If b = 4 Then
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(0) > 0 Then
           ' Worked example with 120000: Fix(12.0) = 12 hours, 0 minutes, 0 seconds, displayed as
           ' 12:0:0.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(0) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(0) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(0) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           ' The label reuses text 61 of asSpracharray for every slot; only the trailing digit
           ' distinguishes the slots.
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 1")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(1) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(1) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(1) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(1) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 2")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(2) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(2) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(2) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(2) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 3")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(3) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(3) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(3) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(3) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 4")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(4) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(4) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(4) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenDonnerstag(4) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 5")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
         End If

         ' For b = 5 the Freitag array supplies the five slots.
         If b = 5 Then
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(0) > 0 Then

           ' Worked example with 91505: Fix(9.1505) = 9 hours, Fix(1505 / 100.0) = 15 minutes,
           ' 1505 - 1500 = 5 seconds, displayed as 9:15:5.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(0) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(0) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(0) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           ' Nodes(3).Nodes(b) is valid here because the day node for b = 5 was added at the top
           ' of this pass, after the five earlier day nodes.
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 1")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(1) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(1) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(1) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(1) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 2")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(2) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(2) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(2) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(2) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 3")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(3) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(3) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(3) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(3) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 4")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(4) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(4) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(4) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenFreitag(4) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 5")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
         End If

         ' For b = 6 the Samstag array supplies the five slots; this is the last pass of the day
         ' loop.
         If b = 6 Then
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(0) > 0 Then

           ' Worked example with 183000: Fix(18.3) = 18 hours, Fix(3000 / 100.0) = 30 minutes, 0
           ' seconds, displayed as 18:30:0.
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(0) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(0) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(0) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 1")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(1) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(1) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(1) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(1) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 2")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(2) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(2) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(2) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(2) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 3")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(3) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(3) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(3) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(3) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 4")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
          If ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(4) > 0 Then

           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(4) / 10000.0)
           iStunden = iZeitteil
           iZeitteil = Fix((ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(4) - (iZeitteil * 10000)) / 100.0)
           iMinuten = iZeitteil
           iZeitteil = Fix(ST_Archiv.astEntwaesserungen(iZaehler).audiStartzeitenSamstag(4) - (iStunden * 10000)) - (iMinuten * 100)
           iSekunden = iZeitteil

           ' Slot 4 is the last one read, so at most five start times per day are shown even if
           ' the array is longer.
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes.Add(asSpracharray(61) & " 5")
           TreeView1.Nodes(0).Nodes(5).Nodes(ii).Nodes(3).Nodes(b).Nodes(iZaehler2).Nodes.Add(New TreeNode(iStunden & ":" & iMinuten & ":" & iSekunden))
           iZaehler2 = iZaehler2 + 1
          End If
         End If

        Next b


        ' ii advances only inside the valve-number test and only after all of this valve's
        ' children are added, since every Add above addresses the subtree through Nodes(ii).
        ii = ii + 1
      End If

    Next iZaehler

  End Sub

#End Region

End Class
