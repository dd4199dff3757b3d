stand-in template
