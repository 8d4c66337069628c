T125 replay placeholder
