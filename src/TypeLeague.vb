''' <summary>
''' Holds league-wide settings and season state in one serializable object, alongside two small
''' record classes, TypePlayerStatus and TypeReferee, whose private fields are reached through
''' properties that clamp numeric input. TypeLeague's constructor fills each array of reference-type
''' records with fresh instances so no slot starts as Nothing, while its value arrays keep their
''' zero defaults. The New220, New222, New226, New229 and New327 routines rebuild or extend
''' particular arrays on an object that already exists, and New222 and New327 resize arrays through
''' Variable.udtLeague rather than through the instance they are called on. Because all three
''' classes carry the Serializable attribute, every instance field, private ones and loop counters
''' included, belongs to the stored layout, so changing a field's type or bounds changes what that
''' layout holds.
''' </summary>
<Serializable()> Public Class TypeLeague
    Public strName As String
    ''' <summary>
    ''' VB declarations give upper bounds, not counts, so this is a 2 by 3 grid of names indexed 0-1
    ''' by 0-2.
    ''' </summary>
    Public strConferenceName(1, 2) As String   ' Conference Name
    ''' <summary>
    ''' Seven entries, 0 to 6, for each of the pro and farm division arrays; New puts a TypeDivision
    ''' in every slot, so any division index in range can be read without a Nothing check.
    ''' </summary>
    Public udtProDivision(6) As TypeDivision     ' Pro Division Name
    Public udtFarmDivision(6) As TypeDivision    ' Farm Division Name
    ''' <summary>
    ''' Int16 counters like this one top out at 32767.
    ''' </summary>
    Public intNumbersOfTeam As Int16           ' Number of team
    Public strAbbre As String
    Public intLeagueYear As Int16
    Public intTransactionNumber As Int16       ' Transaction#
    Public intGMTeamTransactionNumber As Int16       ' Transaction#
    ''' <summary>
    ''' Six averages, indexes 0 to 5.
    ''' </summary>
    Public sngOverAllTicketPriceAverage(5) As Single      '[NEW213]
    ''' <summary>
    ''' Despite the int prefix this field is a String.
    ''' </summary>
    Public intVersion As String        ' Version
    Public booV1Importation As Boolean
    Public booSeasonStarted As Boolean          ' If season is started boo
    Public booSeasonEnd As Boolean              ' When season is End
    Public booOffSeason As Boolean              ' OffSeason
    Public booPlayOffStarted As Boolean         ' Playoff Started or not
    Public booPlayOffEnd As Boolean
    ''' <summary>
    ''' 501 waiver slots, 0 to 500, each given a TypeWaiver by New and extended by New327.
    ''' </summary>
    Public udtWaiver(500) As TypeWaiver                ' Waiver
    ''' <summary>
    ''' 51 slots each for the pro and farm playoff arrays, all filled in New.
    ''' </summary>
    Public udtPlayOff(50) As TypePlayOff               ' Playoff Pro
    Public udtFarmPlayOff(50) As TypePlayOff           ' Playoff Farm
    ''' <summary>
    ''' Created by the As New initializer whenever an instance is built, before the constructor body
    ''' runs, so unlike the arrays these two objects need no loop in New.
    ''' </summary>
    Public udtEntryDraft As New TypeEntryDraft
    Public udtFantasyDraft As New TypeFantasyDraft

    Public booNHL As Boolean                    ' Normal or NHL points
    Public intPointSystemW As Int16             ' Points System Win
    Public intPointSystemL As Int16             ' Points System Lose
    Public intPointSystemT As Int16             ' Points System Tie
    Public intPointSystemOTW As Int16           ' Points System Over Time Win
    Public intPointSystemOTL As Int16           ' Points System Over Time Loose
    Public booPointSystemSO As Boolean          '[NEW333]

    Public booNoOvertime As Boolean             ' Overtime
    Public booNewTieBreaker As Boolean          ' NewTielbreaker
    Public booDivisionLeader As Boolean         ' Division Leader
    Public booPlayOffEndPro As Boolean          ' When PlayOff Pro is End
    Public booPlayOffEndFarm As Boolean
    Public intRound As Int16                    ' Round number
    Public intPlayOffLength As Int16            ' PlayOff Length
    Public intHowManyPlayOffTeam As Int16       ' How many Playoff Berth

    ' Ranking in OverTime
    Public intProRankingOrder(2, 100) As Int16
    Public intFarmRankingOrder(2, 100) As Int16
    Public intProRankingOrderPoint(2, 100) As Int16
    Public intFarmRankingOrderPoint(2, 100) As Int16
    Public intPlayOffWinnerPro As Int16
    Public intPlayOffWinnerFarm As Int16
    Public booBlank As Boolean
    Public booPlayoffRestDay As Boolean
    Public booPlayoffFast As Boolean    ' All playoff in 1 day
    Public booPrintPlayoffBerth As Boolean
    Public booManualPlayoff As Boolean
    Public booLoadManualWindows As Boolean
    ''' <summary>
    ''' Same 3 by 101 shape as the ranking tables above.
    ''' </summary>
    Public intProPlayoffManualOrder(2, 100) As Int16
    Public intFarmPlayoffManualOrder(2, 100) As Int16

    Public intTradeDeadLine As Int16            ' Trade Dead Line
    Public intProPlayerLimit As Int16
    Public intFarmPlayerLimit As Int16
    Public intMaxFarmOv As Int16                ' Max Overall in farm
    Public intFarmSalaryPct As Int16
    Public booSendToFarmMaxTrasactionDate As Boolean
    Public booProTeamEliminatedCannotSendPlayerstoFarm As Boolean
    Public intDefaultTeamMorale As Int16
    Public intDefaultPlayerMorale As Int16
    Public intDefaultPlayersStats As Int16
    Public booDisableDayinRow As Boolean
    Public booAutomaticSave As Boolean
    ''' <summary>
    ''' Six capacities, indexes 0 to 5.
    ''' </summary>
    Public intDefaultArenaCapacity(5) As Int16
    Public booUseDateAgeCalculation As Boolean
    ''' <summary>
    ''' Date fields left unset hold the Date default, midnight on 1 January of year 1.
    ''' </summary>
    Public dtDateAgeCalculation As Date                  ' Date
    Public booWaivers As Boolean                ' Waivers Optional
    Public booProInjury As Boolean              ' Injuries Optional
    Public booFarmInjury As Boolean             ' Injuries Optional
    Public booFinance As Boolean                ' Finance Optional

    Public booProStatsChangePlayers As Boolean
    Public booFarmStatsChangePlayers As Boolean

    Public sngProStatsChangePlayers As Single
    Public sngFarmStatsChangePlayers As Single
    Public booProStatsChangeGoalies As Boolean
    Public booFarmStatsChangeGoalies As Boolean
    Public sngProStatsChangeGoalies As Single
    Public sngFarmStatsChangeGoalies As Single
    Public intProStatsMaxChangePlayers As Int16
    Public intFarmStatsMaxChangePlayers As Int16
    Public intProStatsMaxChangeGoalies As Int16
    Public intFarmStatsMaxChangeGoalies As Int16

    Public booProSuspension As Boolean
    Public booFarmSuspension As Boolean
    Public booFarm As Boolean
    Public booFullFarm As Boolean
    Public booProForwardPlayAllPosition As Boolean
    Public booFarmForwardPlayAllPosition As Boolean
    Public intDefaultSimulationPerDay As Int16
    Public booProCoachDisabled As Boolean
    Public booFarmCoachDisabled As Boolean
    '2.0.1.1
    Public booFarmMoraleDisabled As Boolean
    Public booProMoraleDisabled As Boolean
    Public intProFight As Int16                 ' Game Statistic for Fight
    Public intProCoach As Int16
    Public intProMorale As Int16
    Public intProInjury As Int16
    Public intProFinance As Int16
    Public intProPenalty As Int16
    Public intProShots As Int16                 ' Game Statistic for Shot
    Public intProGoals As Int16                 ' Game Statistic for Goal
    Public intProHits As Int16
    Public intFarmFight As Int16
    Public intFarmCoach As Int16
    Public intFarmMorale As Int16
    Public intFarmInjury As Int16
    Public intFarmFinance As Int16
    Public intFarmPenalty As Int16
    Public intFarmShots As Int16
    Public intFarmGoals As Int16
    Public intFarmHits As Int16

    ''' <summary>
    ''' Salary amounts here are UInteger, so they cannot hold negative values.
    ''' </summary>
    Public lngMinimumSalary As UInteger
    Public lngMaxSalary As UInteger
    Public lngFarmMaxSalary As UInteger
    Public booSuspensionPayroll As Boolean
    Public intInjuryPayroll As Int16
    Public booFarmPayRoll As Boolean
    Public booCoachinPayRoll As Boolean
    Public booBonusinPayroll As Boolean
    Public booStopSimulationOnErrorPayroll As Boolean
    Public booPaidFarmEvenIfDesactivate As Boolean
    Public booAutoLoadLinesWhenSimulating As Boolean
    Public booBlockPlayerFromPlayingLines12 As Boolean
    Public booUseNormalLinesWhenPartialFailed As Boolean
    Public booUsePartialLinesToFixLines As Boolean
    Public booPrintCheckLineErrorInTransaction As Boolean
    Public booUseNormalRosterWhenPartialFailed As Boolean
    ''' <summary>
    ''' Each fatigue table holds four values, indexes 0 to 3, for pro and farm players and goalers
    ''' alike.
    ''' </summary>
    Public sngProFatigueLevelPlayer(3) As Single
    Public sngProFatigueRemovePlayer(3) As Single
    Public sngProFatigueLevelGoaler(3) As Single
    Public sngProFatigueRemoveGoaler(3) As Single
    Public sngProFatigueDefenseBonus As Single    ' [NEW525]
    Public sngFarmFatigueLevelPlayer(3) As Single
    Public sngFarmFatigueRemovePlayer(3) As Single
    Public sngFarmFatigueLevelGoaler(3) As Single
    Public sngFarmFatigueRemoveGoaler(3) As Single
    Public sngFarmFatigueDefenseBonus As Single    ' [NEW525]
    Public sngProInjuryRecoverySpeed As Single                        '[NEW526]
    Public sngFarmInjuryRecoverySpeed As Single                       '[NEW526]

    Public intSalaryCap As Int16                ' If SalaryCap Activate
    Public lngSalaryCapValue As UInteger
    Public lngFarmSalaryCap As UInteger
    Public lngMinimumSalaryCap As UInteger
    ''' <summary>
    ''' Declared UInteger despite the int prefix, as is intLuxuryTaxSalary below, so neither can
    ''' hold a negative value.
    ''' </summary>
    Public intFarmPlayerPayAsProAfterXGame As UInteger
    Public intLuxuryTaxSalary As UInteger
    Public intLuxuryTaxPCT As Int16

    Public intWaiverAgeExemption As Int16       ' Waivers Age before cannot send to waivers
    Public intWaiverMinimumGP As Int16
    Public intWaiverDuration As Int16           ' Waivers Duration before to be able to remove salary
    Public lngWaiverFinance As UInteger
    ''' <summary>
    ''' 101 entries, indexes 0 to 100.
    ''' </summary>
    Public intWaiverOrder(100) As Int16

    Public intDraftPickByYear As Int16
    Public booUseNewDraftRules As Boolean
    Public booSkipEntryDraft As Boolean
    Public intMaxProtectPlayerPerTeamForExpansion As Int16
    Public intExpansionMinAge As Int16
    Public intRFAAge As Int16
    Public intUFAAge As Int16
    Public booUnassignedasFreeAgent As Boolean
    Public intMaximumUnassignedPlayerInSeasonByTeam As Int16

    Public intMinimumFreeAgentsOffer As UInteger
    Public booFreeAgentUseDateAgeCalculation As Boolean
    Public dtFreeAgentDateAgeCalculation As Date                  ' Free Agent Date
    Public booOffSeasonContract As Boolean                 ' If we can put contract off season
    Public intProGameBeforeRookie As Int16
    Public intAgeRemoveRookie As Int16
    Public dbClientFileDate As Date
    Public booGMCanChangeTicketPrice As Boolean
    Public intMaxFreeAgentOffer As Int16
    Public booBlockAutoRosterFunctionForGM As Boolean
    Public booBlockAutoProLineFunctionForGM As Boolean
    Public booBlockAutoFarmLineFunctionForGM As Boolean
    '[NEW430]
    Public booForceCorrectLinesupbeforeSaving As Boolean
    Public intMaximumSTSFileAge As Int16

    Public intMinimumPlayerPerTeam As Int16
    Public intMaximumPlayerPerTeam As Int16   ' Maximum Player Total for a Team
    Public intProPlayerInGame As Int16
    Public intProGoalerInGame As Int16
    Public intProMinC As Int16                  ' Minimum Player For Pro Team Active
    Public intProMinLW As Int16                 ' Minimum Player For Pro Team Active
    Public intProMinRW As Int16                 ' Minimum Player For Pro Team Active
    Public intProMinD As Int16                  ' Minimum Player For Pro Team Active

    Public intFarmPlayerInGame As Int16
    Public intFarmGoalerInGame As Int16
    Public intFarmMinC As Int16
    Public intFarmMinLW As Int16
    Public intFarmMinRW As Int16
    Public intFarmMinD As Int16


    ' Show OverAll in View line NO
    Public booShowOverall As Boolean
    Public booFullRating As Boolean
    Public booNoRating As Boolean
    Public intPullGoalerMinGoal As Int16
    Public intPullGoalerMinPct As Int16
    Public intRemoveGoaliesSecond As Int16
    Public intRetirementAge As Int16
    ''' <summary>
    ''' Three rows by six columns, indexes 0-2 by 0-5.
    ''' </summary>
    Public intRetirementChance(2, 5) As Int16


    Public booRetirementNeedZeroContract As Boolean
    Public booAutoOutput As Boolean            ' Output Format HTML TXT
    Public strOutputFileFormat As String            ' Output File TXT HTML
    Public booInchCM As Boolean                 ' Set Inch and KG
    Public booLBSKG As Boolean
    Public booOutputCSV As Boolean                      ' Output in csv Format
    ''' <summary>
    ''' Three 101-entry flag tables, indexes 0 to 100, all False after construction.
    ''' </summary>
    Public booOutputUse(100) As Boolean
    Public booOutputOverAllHeader(100) As Boolean               ' TXT, HTML, CSV, Weekly
    Public booOutputOverAllFooter(100) As Boolean               ' TXT, HTML, CSV, Weekly
    Public booMergeProFarmRoster As Boolean                             ' Put Name of Farm Player in Pro Team Info
    Public booMergeRosterPlayerInfo As Boolean                          ' Add Player Personal info in Roster Page
    Public booLinesInGameOutput As Boolean
    Public booLineTimeInGameOutput As Boolean
    Public booRecordInTransaction As Boolean
    Public booRSSFeed As Boolean
    Public booProFullPlayByPlayOutput As Boolean
    Public booFarmFullPlayByPlayOutput As Boolean
    Public booSalaryLeftinFinance As Boolean
    Public intOutputOrder As Int16
    Public booOutputAllPlayersInUnassigned As Boolean
    Public booOutputTop5 As Boolean
    Public booHidePotential As Boolean
    Public strOutputName As String
    Public booOutputTeamLink As Boolean
    Public booPlayOffRace As Boolean
    Public intLeagueYearOutput As Int16
    Public booOutputSetting As Boolean
    Public booDoNotOutputMultiplePlayerScoring As Boolean
    Public booStandardStandingOutput As Boolean
    Public booUseDateInsteadofDay As Boolean
    Public booOutputIndexWithoutLeaguePrefix As Boolean
    Public intLastTransactionOutput As Int16
    Public dtDateSchecule As Date

    'Output Limitation
    Public intNumberOfPlayerLeagueLeader As Int16
    Public intNumberOfGoalerLeagueLeader As Int16
    Public intNumberOfInvidualLeader As Int16
    Public intTotalOverall As Int16
    ''' <summary>
    ''' An 11 by 31 table, indexes 0-10 by 0-30.
    ''' </summary>
    Public intOverall(10, 30) As Int16
    Public strLinesFolder As String
    Public strOutputFolder As String
    Public strCSVXMLOutputFolder As String
    Public strBackupFolder As String
    Public strHeaderFooter As String
    Public strFilePath As String
    Public strWebsite As String
    Public booFTPOutput As Boolean
    Public booFTPInput As Boolean
    Public strFTPOutputPath As String
    Public strFTPInputPath As String
    Public strFTPUsername As String
    ''' <summary>
    ''' Like every other field, these strings are written out with the object when it is serialized.
    ''' </summary>
    Public strFTPPassword As String
    Public booFTPUploadCSVXML As Boolean
    Public strFTPCSVXMLOutputPath As String
    Public booProScheduleDone As Boolean
    Public booFarmScheduleDone As Boolean
    Public booPreSeason As Boolean
    Public intProScheduleGamePerTeam As Int16
    Public intFarmScheduleGamePerTeam As Int16
    Public intProScheduleTotalGame As Int16
    Public intFarmScheduleTotalGame As Int16
    Public intProScheduleTotalDay As Int16
    Public intFarmScheduleTotalDay As Int16
    Public intNextDay As Int16
    Public booBlockFreeAgentinClient As Boolean
    Public booRemoveExcludeFromPayrollAt95 As Boolean
    Public booOutputXMLGame As Boolean
    Public booBlockCoachChangeForGM As Boolean
    Public booSuspensionareservedinPreseason As Boolean
    Public booProNormalPlayByPlayOutput As Boolean
    Public booFarmNormalPlayByPlayOutput As Boolean
    Public booSeparateTodayGameOutput As Boolean
    Public booOutputXML As Boolean
    Public booSplitTodayGames As Boolean
    Public booSaveLeagueFileV21Format As Boolean
    Public booSaveClientFileV21Format As Boolean
    Public booOutputCSVFarmTeamFinance As Boolean
    Public booOutputMergeAllWinStreak As Boolean
    Public booNoApplyRerateAlsoApplyinSeasonStat As Boolean
    Public booNoSendRookietoWaiver As Boolean
    Public booAutomaticActivateExcludeFromPayroll As Boolean
    Public booHideEmailAddressFromOutput As Boolean
    Public booRestDayTeamPractice As Boolean
    Public booMoraleOutsideEvent As Boolean
    Public booDoNoSentToWaiverIfCannotPlayFarm As Boolean
    Public booProForceGameStrategiesAt5 As Boolean
    Public booFarmForceGameStrategiesAt5 As Boolean
    Public booFarmDivisionLeader As Boolean
    Public booProDivisionLeader As Boolean
    Public booOutputSalaryAverageFull As Boolean
    Public booOutputSalaryAverageLeft As Boolean
    Public booOutputSalaryLeftInCsv As Boolean
    Public booProTeamPopularity As Boolean
    Public booFarmTeamPopularity As Boolean
    Public booSpecialPlayoffWithoutSeasonInProgress As Boolean
    Public booBlockPlayerFromPlayingLines1inPPPK As Boolean
    Public booShowWaiverCoachTransaction As Boolean
    Public booOutputProspectInformationInCsv As Boolean
    Public booAllowFreePlayerRequestInSTHSClient As Boolean
    Public booPlayoffRestDayOption As Boolean
    Public booProDivisionLeader23In1PlayoffRound As Boolean
    Public booFarmDivisionLeader23In1PlayoffRound As Boolean
    Public booForceCorrect10LinesupbeforeSaving As Boolean
    Public booProNotLegitScheduleDone As Boolean
    Public booFarmNotLegitScheduleDone As Boolean
    Public booOutputTodayGameEmbed As Boolean
    Public booOutputCSSFile As Boolean
    Public booOutputCSSTeamImage As Boolean
    Public booRemoveTeamFreeAgentOfferWhenNew As Boolean
    Public booAHL7MinuteOvertime As Boolean
    Public boo2015DraftLoterryPercentages As Boolean
    Public booOutputSQLiteDatabase As Boolean
    Public booProFightDisabled As Boolean
    Public booFarmFightDisabled As Boolean
    Public booProPenaltyDisabled As Boolean
    Public booFarmPenaltyDisabled As Boolean
    Public booDoNotOutputTopMenu As Boolean
    Public booBlockPlayerFromPlayingLines123 As Boolean
    Public booDoNotOutputCSSResponsiveDesign As Boolean
    Public booProStandingbyPCT As Boolean
    Public booFarmStandingbyPCT As Boolean
    Public booPro3vs3OT As Boolean
    Public booFarm3vs3OT As Boolean
    Public booProCustomOTLines As Boolean
    Public booFarmCustomOTLines As Boolean
    Public booFeaturesAutoFunctionCanMovePlayer As Boolean
    Public booOutputPHPPackIntegration As Boolean
    Public booAllowNextYearFreeAgentsInSTHSClient As Boolean
    Public booShowExpansionDraftinDynamicWebsiteMenu As Boolean
    Public booFatigueNotCountAsInjuries As Boolean
    Public booLoadSQLiteDatabaseBeforeLinesFile As Boolean
    Public booShowFarmScoreinPHPHomePage As Boolean
    Public booShowWebClientInDymanicWebsite As Boolean
    Public boo1WayContractSalaryCapLeagueMinimumSalary As Boolean
    Public booBoxScoreVersion3 As Boolean
    Public booJerseyNumberInWebsite As Boolean
    Public booSecureFTP As Boolean
    Public booProcessDatabaseTransaction As Boolean
    Public booTieBreaker2019 As Boolean
    Public booForceLinesFileUploadbyHTML As Boolean
    Public booUpdateDynamicWebsitebyHTTP As Boolean
    Public booDownloadClientFileByHTTP As Boolean
    Public booPrivateWebsite As Boolean
    Public booDownloadAddHeader As Boolean
    Public booDoNotRequiredLoginDynamicWebsite As Boolean
    Public booOutputJSONGame As Boolean
    Public booOutputGameHTMLToSQLiteDatabase As Boolean
    Public booOutputGameJSONToSQLiteDatabase As Boolean
    Public booDoNotOutputBoxscoreUniquePage As Boolean
    Public booOutputLegacyHTMLToSQLiteDatabase As Boolean
    Public booSeparateCareerStatFromTeamPage As Boolean
    Public booDownloadFileByHTTPSecureDownload As Boolean
    Public booOutputFreeAgentOffersinSQLiteDatabase As Boolean
    Public booOutputDraftSelectioninSQLiteDatabase As Boolean
    Public booAllowDraftSelectionfromWebsite As Boolean
    Public booAllowFreeAgentOfferfromWebsite As Boolean
    Public booAllowEditionFreeAgentInClient As Boolean
    Public booAllowProspectEditionFromWebsite As Boolean
    Public booAllowPlayerEditionFromWebsite As Boolean
    ''' <summary>
    ''' 170 flags, indexes 0 to 169; nothing in this file writes them, so they stay False after
    ''' construction.
    ''' </summary>
    Public booSpare(169) As Boolean
    Public intDefaultLinesPCT1 As Int16
    Public intDefaultLinesPCT2 As Int16
    Public intDefaultLinesPCT3 As Int16
    Public intDefaultLinesPCT4 As Int16
    Public intDefaultLinesPCT5 As Int16
    Public intDefaultLinesPCT6 As Int16
    Public intLeagueEngine As Int16
    Public strLeagueOwner As String
    Public intDefaultTicketPrice1 As Int16
    Public intDefaultTicketPrice2 As Int16
    Public intDefaultTicketPrice3 As Int16
    Public intDefaultTicketPrice4 As Int16
    Public intDefaultTicketPrice5 As Int16
    Public intMaxTicketPrice1 As Int16
    Public intMaxTicketPrice2 As Int16
    Public intMaxTicketPrice3 As Int16
    Public intMaxTicketPrice4 As Int16
    Public intMaxTicketPrice5 As Int16
    Public sngDefaultSeasonTicketPCT As Single
    Public intFarmDefaultArenaCapacity1 As Int16
    Public intFarmDefaultArenaCapacity2 As Int16
    Public intFarmDefaultTicketPrice1 As Int16
    Public intFarmDefaultTicketPrice2 As Int16
    Public intFarmMaxTicketPrice1 As Int16
    Public intFarmMaxTicketPrice2 As Int16
    Public sngFarmDefaultSeasonTicketPCT As Single
    Public booFarmFinance As Boolean
    Public intProPP As Int16
    Public intFarmPP As Int16
    Public intPullGoalerMax As Int16
    Public intRunReverseWaiverAtPCT As Int16

    Public intLongTermInjury As Int16
    Public intProPlayOffLength As Int16
    Public intProHowManyPlayOffTeam As Int16
    Public intFarmPlayOffLength As Int16
    Public intFarmHowManyPlayOffTeam As Int16

    Public intMaxFarmOvGoaler As Int16                ' Max Overall in farm goaler
    Public intFarmLeagueEngine As Int16

    Public intProRosterPlayerMinimum As Int16
    Public intProMinForward As Int16
    Public intFarmMinForward As Int16

    Public intFarmNumberDivisionLeader As Int16
    Public intProNumberDivisionLeader As Int16
    Public intMaxContractDuration As Int16
    Public intPointSystemSOW As Int16             '[NEW333]
    Public intPointSystemSOL As Int16             '[NEW333]
    Public intProForceGameStrategiesTo As Int16
    Public intFarmForceGameStrategiesTo As Int16
    Public intEraseFreeAgentOfferAfterXDay As Int16    ' [NEW512]
    Public int1WayContractSalaryCapPct As Int16
    Public intWaiverDeadLine As Int16
    Public intNumberOfLotteryWinner As Int16
    Public intMaximumLinesPCT1 As Int16
    Public intMaximumLinesPCT2 As Int16
    Public intMaximumLinesPCT3 As Int16
    Public intMaximumLinesPCT4 As Int16
    Public intMaximumLinesPCT5 As Int16
    Public intMaximumLinesPCT6 As Int16
    Public intDynamicWebsiteLanguage As Int16
    Public intNumberOfTransactionLoginSQLiteDatabase As Int16
    Public intPullGoalerMinGoalEnforce As Int16
    Public intNumberofNewsinPHPHomePage As Int16
    Public intNumberofLatestScoreinPHPHomePage As Int16
    Public intNumberofHeadlinesDayinPHPHomePage As Int16
    Public sngTradeDeadLine As Single
    ''' <summary>
    ''' 186 values, indexes 0 to 185, left at zero by the constructor.
    ''' </summary>
    Public intSpare(185) As Int16

    Public strOutputTransactionColorTrade As String
    Public strOutputTransactionColorInjury As String
    Public strOutputTransactionColorWaiver As String
    Public strOutputTransactionColorSendToPro As String
    Public strOutputTransactionColorSendToFarm As String
    Public strOutputTransactionColorSuspension As String
    Public strOutputTransactionColorRosterLineError As String
    Public strOutputTransactionColorInformation As String
    Public strOutputTransactionColorPlayers As String
    Public strOutputTransactionColorTeam As String
    Public strOutputTransactionColorOptionChange As String
    Public strThirdPartyCommandLine As String
    Public strThirdPartyCommandLineArg As String
    Public strOutputCSSTeamImageExtension As String
    Public strOutputCustomURL1 As String
    Public strOutputCustomURL1Name As String
    Public strOutputCustomURL2 As String
    Public strOutputCustomURL2Name As String
    Public strPlayerMugShotBaseURL As String
    Public strPlayerMugShotExtension As String
    Public strLeagueWebPassword As String
    Public strEmailServer As String
    Public strEmailServerReplyAddress As String

    Public strDatabaseFileExtension As String

    ''' <summary>
    ''' Each of these star tables holds four names, indexes 0 to 3, and starts as Nothing in every
    ''' slot.
    ''' </summary>
    Public strProToday3Star(3) As String
    Public strFarmToday3Star(3) As String
    Public strPro7Days3Star(3) As String
    Public strFarm7Days3Star(3) As String
    Public strPro30Days3Star(3) As String
    Public strFarm30Days3Star(3) As String
    Public strLeagueWebGuestPassword As String
    Public strLeagueUploadFileHash As String
    Public strLeagueCookieHash As String

    ''' <summary>
    ''' 32 strings, indexes 0 to 31; the constructor does not set them, so each starts as Nothing
    ''' rather than an empty string.
    ''' </summary>
    Public strSpare(31) As String

    Public lngProSalaryinFarmSalariesVariable As UInteger
    Public lngWaiverMaximumSalary As UInteger
    ''' <summary>
    ''' 46 unsigned values, indexes 0 to 45, all zero after construction.
    ''' </summary>
    Public lngSpare(45) As UInteger

    Public lngWarningSalary As UInteger
    ''' <summary>
    ''' The unique-ID counters are UInteger, so they run from 0 up to 4294967295 and never go
    ''' negative.
    ''' </summary>
    Public intPlayerUniqueID As UInteger       ' Identification of Player By Unique ID
    Public intGoalerUniqueID As UInteger
    Public intTeamUniqueID As UInteger         ' Identification of Team By Unique ID
    Public lngBuriedContract As UInteger

    ''' <summary>
    ''' 25 dates, indexes 0 to 24, each at the Date default.
    ''' </summary>
    Public dtSpare(24) As Date

    ''' <summary>
    ''' 5001 free-agent slots, 0 to 5000, the largest array in the class; both New and New220
    ''' allocate a fresh record for every one.
    ''' </summary>
    Public udtFreeAgents(5000) As TypeFreeAgentClient   ' Free Agent

    ''' <summary>
    ''' 51 by 101, that is 5151 Int16 cells per table, zeroed again by New222.
    ''' </summary>
    Public intLastYearProStanding(50, 100) As Int16        ' History of Team Standing
    Public intLastYearFarmStanding(50, 100) As Int16       ' History of Team Standing
    ''' <summary>
    ''' 1001 slots, 0 to 1000, rebuilt by New226.
    ''' </summary>
    Public udtNextYearFreeAgents(1000) As TypeFreeAgentClient

    ''' <summary>
    ''' 101 message slots, 0 to 100, rebuilt by New229.
    ''' </summary>
    Public udtMessage(100) As TypeMessage
    ''' <summary>
    ''' Loop counters kept as instance fields and reused by every routine in the class; as fields of
    ''' a Serializable class they are stored with the object too. Their Int16 type allows up to
    ''' 32767, above the largest bound of 5000 they walk here.
    ''' </summary>
    Dim i As Int16
    Dim x As Int16

    ''' <summary>
    ''' Fills each reference-type array with new, empty records; value fields and value arrays need
    ''' no step because .NET already zeroes them. In all it creates 14 divisions, 501 waivers, 102
    ''' playoff records, 5001 plus 1001 free-agent records and 101 messages, 6720 objects per
    ''' league.
    ''' </summary>
    Public Sub New()
        Try
            ' One loop serves both division arrays because they share the upper bound 6.
            For i = 0 To 6
                udtProDivision(i) = New TypeDivision
                udtFarmDivision(i) = New TypeDivision
            Next
            ' 501 passes, matching the 0-500 bound of udtWaiver.
            For i = 0 To 500
                udtWaiver(i) = New TypeWaiver
            Next
            For i = 0 To 50
                udtPlayOff(i) = New TypePlayOff
                udtFarmPlayOff(i) = New TypePlayOff
            Next
            ' 5001 passes, the bulk of the work done in this constructor.
            For i = 0 To 5000
                udtFreeAgents(i) = New TypeFreeAgentClient
            Next
            For i = 0 To 1000
                udtNextYearFreeAgents(i) = New TypeFreeAgentClient
            Next
            For i = 0 To 100
                udtMessage(i) = New TypeMessage
            Next

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Discards every current entry in udtFreeAgents: ReDim without Preserve allocates a new
    ''' 5001-slot array of Nothing, and the loop then fills each slot with a fresh record.
    ''' </summary>
    Public Sub New220()
        Try
            ReDim udtFreeAgents(5000)
            For i = 0 To 5000
                udtFreeAgents(i) = New TypeFreeAgentClient
            Next
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the standing history: the nested loops walk x over 0-50 and i over 0-100, writing
    ''' zero to all 5151 cells of each of this instance's two tables.
    ''' </summary>
    Public Sub New222()
        Try
            ReDim Variable.udtLeague.intLastYearProStanding(50, 100)
            ReDim Variable.udtLeague.intLastYearFarmStanding(50, 100)
            For x = 0 To 50
                For i = 0 To 100
                    intLastYearProStanding(x, i) = 0
                    intLastYearFarmStanding(x, i) = 0
                Next
            Next

        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as New220 for next season's free agents: the old array is dropped and all 1001
    ''' slots receive new records, so any earlier entries are lost.
    ''' </summary>
    Public Sub New226()
        Try
            ReDim udtNextYearFreeAgents(1000)
            For i = 0 To 1000
                udtNextYearFreeAgents(i) = New TypeFreeAgentClient
            Next
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds udtMessage as 101 new TypeMessage records; any messages held before are lost.
    ''' </summary>
    Public Sub New229()
        Try
            ReDim udtMessage(100)
            For i = 0 To 100
                udtMessage(i) = New TypeMessage
            Next
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts on Variable.udtLeague, not on the instance it is called on, and has no Try block, so an
    ''' exception reaches the caller.
    ''' </summary>
    Public Sub New327()
        ' Preserve keeps existing entries up to the old upper bound while setting the array to 501
        ' slots, 0 to 500.
        ReDim Preserve Variable.udtLeague.udtWaiver(500)
        ' Only slots 101 to 500 receive new TypeWaiver objects, so slots 0 to 100 keep whatever
        ' they held, while any records already in 101 to 500 are replaced.
        For x = 101 To 500
            Variable.udtLeague.udtWaiver(x) = New TypeWaiver
        Next
    End Sub

End Class

''' <summary>
''' Per-player status record whose fields are private, so numeric values reach storage only through
''' setters that clamp them.
''' </summary>
<Serializable()> Public Class TypePlayerStatus
    Private Use As Boolean
    ''' <summary>
    ''' Eleven codes, indexes 0 to 10, read and written through the default property intStatus.
    ''' </summary>
    Private Status(10) As Int16
    Private PProtected As Boolean
    Private AvailableforTrade As Boolean
    Private Jersey As Int16
    Private AutoRosterCanPlayPro As Boolean
    Private AutoRosterCanPlayFarm As Boolean
    ''' <summary>
    ''' Loop counter kept as an instance field, so it is serialized with each object.
    ''' </summary>
    Dim i As Int16

    ''' <summary>
    ''' Jersey and the two AutoRoster flags are not set here and keep their 0 or False defaults.
    ''' </summary>
    Public Sub New()
        Try
            Use = False
            For i = 1 To 10
                Status(1) = 0
            Next
            PProtected = False
            AvailableforTrade = False
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Public Property booUse() As Boolean
        Get
            Return Use
        End Get
        Set(ByVal Value As Boolean)
            Use = Value
        End Set
    End Property

    ''' <summary>
    ''' Default property, so a TypePlayerStatus value ps can be indexed as ps(n); an index outside 0
    ''' to 10 throws IndexOutOfRangeException on both get and set.
    ''' </summary>
    Default Public Property intStatus(ByVal Number As Int16) As Int16
        Get
            Return Status(Number)
        End Get
        Set(ByVal Value As Int16)
            ' Clamps to 0-3 before storing: setting 5 stores 3 and setting -2 stores 0, so every
            ' stored code stays within 0 to 3.
            If Value < 0 Then Value = 0
            If Value > 3 Then Value = 3
            Status(Number) = Value
        End Set
    End Property

    Public Property booProtected() As Boolean
        Get
            Return PProtected
        End Get
        Set(ByVal Value As Boolean)
            PProtected = Value
        End Set
    End Property

    Public Property booAvailableforTrade() As Boolean
        Get
            Return AvailableforTrade
        End Get
        Set(ByVal Value As Boolean)
            AvailableforTrade = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter bounds the stored number, so reads return 0 to 99 however the value was set.
    ''' </summary>
    Public Property intJersey() As Int16
        Get
            Return Jersey
        End Get
        Set(ByVal Value As Int16)
            ' Clamps to 0-99: 120 becomes 99 and -4 becomes 0.
            If Value < 0 Then Value = 0
            If Value > 99 Then Value = 99
            Jersey = Value
        End Set
    End Property

    Public Property booAutoRosterCanPlayPro() As Boolean
        Get
            Return AutoRosterCanPlayPro
        End Get
        Set(ByVal Value As Boolean)
            AutoRosterCanPlayPro = Value
        End Set
    End Property


    Public Property booAutoRosterCanPlayFarm() As Boolean
        Get
            Return AutoRosterCanPlayFarm
        End Get
        Set(ByVal Value As Boolean)
            AutoRosterCanPlayFarm = Value
        End Set
    End Property
End Class


''' <summary>
''' Referee or linesman record with private fields; number and game count are bounded by their
''' setters.
''' </summary>
<Serializable()> Public Class TypeReferee
    Private Use As Boolean
    Private Number As Int16
    Private Name As String
    Private Referee As Boolean
    Private Linesman As Boolean
    Private UseToday As Boolean
    Private Pro As Boolean
    Private Farm As Boolean
    Private Game As Int16

    ''' <summary>
    ''' UseToday is not set here and keeps its default False.
    ''' </summary>
    Public Sub New()
        Try
            Use = False
            Number = 0
            ' Name starts as an empty string instead of Nothing, so string members can be called
            ' on a fresh record's strName.
            Name = ""
            Referee = False
            Linesman = False
            Pro = False
            Farm = False
            Game = 0
        Catch ex As Exception
            CatchError(ex)
        End Try
    End Sub

    Public Property booUse() As Boolean
        Get
            Return Use
        End Get
        Set(ByVal Value As Boolean)
            Use = Value
        End Set
    End Property

    Public Property intNumber() As Int16
        Get
            Return Number
        End Get
        Set(ByVal Value As Int16)
            ' Clamps to 0-500: 750 is stored as 500 and -3 as 0.
            If Value > 500 Then Value = 500
            If Value < 0 Then Value = 0
            Number = Value
        End Set
    End Property

    Public Property strName() As String
        Get
            Return Name
        End Get
        Set(ByVal Value As String)
            Name = Value
        End Set
    End Property

    Public Property booReferee() As Boolean
        Get
            Return Referee
        End Get
        Set(ByVal Value As Boolean)
            Referee = Value
        End Set
    End Property

    Public Property booLinesman() As Boolean
        Get
            Return Linesman
        End Get
        Set(ByVal Value As Boolean)
            Linesman = Value
        End Set
    End Property

    Public Property booUseToday() As Boolean
        Get
            Return UseToday
        End Get
        Set(ByVal Value As Boolean)
            UseToday = Value
        End Set
    End Property

    Public Property booPro() As Boolean
        Get
            Return Pro
        End Get
        Set(ByVal Value As Boolean)
            Pro = Value
        End Set
    End Property

    Public Property booFarm() As Boolean
        Get
            Return Farm
        End Get
        Set(ByVal Value As Boolean)
            Farm = Value
        End Set
    End Property

    Public Property intGame() As Int16
        Get
            Return Game
        End Get
        Set(ByVal Value As Int16)
            If Value > 32767 Then Value = 32767
            ' Negative game counts are stored as 0.
            If Value < 0 Then Value = 0
            Game = Value
        End Set
    End Property

End Class
