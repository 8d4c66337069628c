T11R replay placeholder
