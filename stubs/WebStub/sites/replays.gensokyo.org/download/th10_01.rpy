T10R replay placeholder
