' Declares the public change-notification events that code holding an APSINpoll can handle for
' sweep and list settings, centre and span frequency, start and stop frequency and power, dwell
' and delay timing, and pulm and lfo parameters. Declaring each event As its own delegate type
' means every handler must match that delegate's parameter list. This part only declares the
' events and contains no code that raises them.
Partial Public Class APSINpoll
    'Sweep/list specific
    Public Event var_ref_out_changed As var_ref_out_changedEventHandler
    Public Event lfo_freq_changed As lfo_freq_changedEventHandler

    Public Event freq_cent_changed As freq_cent_changedEventHandler
    Public Event freq_span_changed As freq_span_changedEventHandler

    Public Event start_freq_changed As start_freq_changedEventHandler
    Public Event stop_freq_changed As stop_freq_changedEventHandler
    Public Event start_pow_changed As start_pow_changedEventHandler
    Public Event stop_pow_changed As stop_pow_changedEventHandler
    ''' <summary>
    ''' Point count, spacing and repetition counts each get a separate event, so a subscriber can
    ''' react to one setting without checking the others.
    ''' </summary>
    Public Event num_sweep_points_changed As num_sweep_points_changedEventHandler
    Public Event sweep_spacing_changed As sweep_spacing_changedEventHandler
    Public Event num_sweep_reps_changed As num_sweep_reps_changedEventHandler
    Public Event num_list_reps_changed As num_list_reps_changedEventHandler
    ''' <summary>
    ''' The infinite flags are split into sweep and list, like the separate sweep and list
    ''' repetition counts just above them.
    ''' </summary>
    Public Event sweep_points_infinite_changed As sweep_points_infinite_changedEventHandler
    Public Event list_points_infinite_changed As list_points_infinite_changedEventHandler

    Public Event sweep_dwell_time_changed As sweep_dwell_time_changedEventHandler
    Public Event sweep_delay_time_changed As sweep_delay_time_changedEventHandler
    Public Event sweep_direction_changed As sweep_direction_changedEventHandler
    Public Event sweep_blanking_changed As sweep_blanking_changedEventHandler
    Public Event sweep_delay_auto_changed As sweep_delay_auto_changedEventHandler

    Public Event pulm_int_period_changed As pulm_int_period_changedEventHandler
    Public Event pulm_pulse_width_changed As pulm_pulse_width_changedEventHandler
    Public Event lfo_state_changed As lfo_state_changedEventHandler
End Class
