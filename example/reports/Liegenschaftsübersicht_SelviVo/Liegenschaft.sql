-- Report data set (stand-in for the host's report definition): the property; the plug-in adds
-- the column logo0 with the address of its first picture.
select lieg.liegid, lieg.wirtschaftskoerper, lieg.strasse || ' ' || lieg.hausnr as anschrift, lieg.plz, lieg.ort,
       lieg.objekttyp, lieg.eigentuemer, lieg.liegwidmung
from t_liegenschaft lieg
where lieg.liegid = @ids
