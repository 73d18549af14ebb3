Marker of the precompiled page ASP.emr_doclabresults_aspx in bin/App.dll (bin/DocLabResults.aspx.compiled).
