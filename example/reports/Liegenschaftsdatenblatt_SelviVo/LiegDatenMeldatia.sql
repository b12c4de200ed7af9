-- Report data set (stand-in for the host's report definition): the property, with the column
-- logo0 that the plug-in fills with the address of the property's first picture.
select lieg.liegid, lieg.wirtschaftskoerper, '' as logo0
from t_liegenschaft lieg
where lieg.liegid = @ids
