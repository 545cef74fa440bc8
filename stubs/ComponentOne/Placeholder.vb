' Stand-in placeholder.
