' Declares the change-notification events that APSINpoll exposes for its LFO, AM, trigger, chirp,
' ILS depth, modulation-enable, output and reference-lock settings. Other code subscribes with
' AddHandler or a WithEvents field, and only code inside APSINpoll can raise them with RaiseEvent.
Imports System.Math

Partial Public Class APSINpoll
#Region "Public Events"
    ''' <summary>
    ''' Each event takes its handler signature from its own named delegate type, so a handler must
    ''' match that delegate exactly.
    ''' </summary>
    Public Event lfo_source_changed As lfo_source_changedEventHandler
    Public Event am_state_changed As am_state_changedEventHandler
    Public Event trig_outp_polarity_changed As trig_outp_polarity_changedEventHandler
    Public Event chirp_time_changed As chirp_time_changedEventHandler
    Public Event chirp_repetition_period_changed As chirp_repetition_period_changedEventHandler
    ''' <summary>
    ''' The four ILS depth events are separate, so a handler on one LOC or GS depth is never called
    ''' for another.
    ''' </summary>
    Public Event ils_loc_am0_depth_changed As ils_loc_am0_depth_changedEventHandler
    Public Event ils_loc_am1_depth_changed As ils_loc_am1_depth_changedEventHandler
    Public Event ils_gs_am0_depth_changed As ils_gs_am0_depth_changedEventHandler
    Public Event ils_gs_am1_depth_changed As ils_gs_am1_depth_changedEventHandler
    ''' <summary>
    ''' There are eight enable events, one per modulation kind, so each can be watched on its own.
    ''' </summary>
    Public Event pulse_mod_enabled_changed As pulse_mod_enabled_changedEventHandler
    Public Event am_mod_enabled_changed As am_mod_enabled_changedEventHandler
    Public Event fm_mod_enabled_changed As fm_mod_enabled_changedEventHandler
    Public Event pm_mod_enabled_changed As pm_mod_enabled_changedEventHandler
    Public Event chirp_mod_enabled_changed As chirp_mod_enabled_changedEventHandler
    Public Event vor_mod_enabled_changed As vor_mod_enabled_changedEventHandler
    Public Event ils_mod_enabled_changed As ils_mod_enabled_changedEventHandler
    Public Event dme_mod_enabled_changed As dme_mod_enabled_changedEventHandler
    Public Event output_blanking_changed As output_blanking_changedEventHandler
    Public Event output_off_mode_changed As output_off_mode_changedEventHandler
    Public Event ref_lock_valid_changed As ref_lock_valid_changedEventHandler
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so this differently cased name is matched the same
    ''' way in AddHandler and Handles clauses.
    ''' </summary>
    Public Event phsEnabled_Changed As phsEnabled_ChangedEventHandler
#End Region

End Class
