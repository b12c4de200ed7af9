-- Report data set (stand-in for the host's report definition): the property's pictures of the
-- overview category 1755; the plug-in resizes them and pairs them two to a row.
select ext.rkv_id, doc.id as docid, ext.bezeichnung, ext.az, doc.name as docname, doc.data as docdata, lieg.wirtschaftskoerper
from ixdoc doc
join t_doc_ext ext on ext.docid = doc.id
join t_liegenschaft lieg on lieg.liegid = doc.rkvid
where doc.rkvid = @ids and ext.categoryid = 1755
order by ext.az
